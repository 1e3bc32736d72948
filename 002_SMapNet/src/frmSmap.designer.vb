<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSmap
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
        Me.components = New System.ComponentModel.Container()
        Dim NumberCellType1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType2 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType3 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType4 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType5 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType6 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType7 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSmap))
        Me.kryManager = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me.components)
        Me.botCalcula = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.botDados = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.xptGraficos = New SteepValley.Windows.Forms.ThemedControls.XPTaskBoxSpecial()
        Me.tchGraficos = New Steema.TeeChart.TChart()
        Me.linQcalc = New Steema.TeeChart.Styles.Line()
        Me.linQObs = New Steema.TeeChart.Styles.Line()
        Me.barPrec = New Steema.TeeChart.Styles.Bar()
        Me.txtCC = New SteepValley.Windows.Forms.XPTextBox()
        Me.xptFuncaoObjetivo = New SteepValley.Windows.Forms.ThemedControls.XPTaskBoxSpecial()
        Me.botGraficos = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.gprFO = New System.Windows.Forms.GroupBox()
        Me.rdFOSSR = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.txtPWRMSE = New SteepValley.Windows.Forms.XPTextBox()
        Me.txtSSR = New SteepValley.Windows.Forms.XPTextBox()
        Me.rdFOPEV = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.txtSAR = New SteepValley.Windows.Forms.XPTextBox()
        Me.txtPEV = New SteepValley.Windows.Forms.XPTextBox()
        Me.rdFOSAR = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.rdFOPEPF = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.rdFOPWRMSE = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.txtPEPF = New SteepValley.Windows.Forms.XPTextBox()
        Me.rdPSO = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.rdGA = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.rdDE = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.gridStatistics = New FarPoint.Win.Spread.FpSpread()
        Me.gridStatistics_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.botOtimizaDE = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.lblCapacidadeCampo = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblAI = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.botInicio = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.xptGeral = New SteepValley.Windows.Forms.ThemedControls.XPTaskBoxSpecial()
        Me.cboIntervalo = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.botCancel = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.botAlteraNPeriodos = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.lblInicio = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblTipoModelo = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtNPeriodos = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.lblDescricao = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblPeriodos = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtDescricao = New SteepValley.Windows.Forms.XPTextBox()
        Me.errValidator = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.txtAI = New SteepValley.Windows.Forms.XPTextBox()
        Me.mnuPrincipal = New System.Windows.Forms.ToolStrip()
        Me.botNovo = New System.Windows.Forms.ToolStripButton()
        Me.botAbre = New System.Windows.Forms.ToolStripButton()
        Me.botSalva = New System.Windows.Forms.ToolStripButton()
        Me.botSalvaComo = New System.Windows.Forms.ToolStripButton()
        Me.botConfig = New System.Windows.Forms.ToolStripButton()
        Me.botAjuda = New System.Windows.Forms.ToolStripButton()
        Me.botAbout = New System.Windows.Forms.ToolStripButton()
        Me.botFecha = New System.Windows.Forms.ToolStripButton()
        Me.botLingua = New System.Windows.Forms.ToolStripButton()
        Me.xptValoresIniciais = New SteepValley.Windows.Forms.ThemedControls.XPTaskBoxSpecial()
        Me.txtArea = New SteepValley.Windows.Forms.XPTextBox()
        Me.txtEscoamentoInicial = New SteepValley.Windows.Forms.XPTextBox()
        Me.lblEscomentoBasico = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblTeorUmidade = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtTeorUmidade = New SteepValley.Windows.Forms.XPTextBox()
        Me.botLimites = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.xptParametros = New SteepValley.Windows.Forms.ThemedControls.XPTaskBoxSpecial()
        Me.txtTC = New SteepValley.Windows.Forms.XPTextBox()
        Me.chkTC = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.txtK2t = New SteepValley.Windows.Forms.XPTextBox()
        Me.chkK2t = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.txtEcoef = New SteepValley.Windows.Forms.XPTextBox()
        Me.chkSaturacao = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.chkECoef = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.chkPes = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.txtKkt = New SteepValley.Windows.Forms.XPTextBox()
        Me.chkCrec = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.txtCrec = New SteepValley.Windows.Forms.XPTextBox()
        Me.chkKkt = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.txtPes = New SteepValley.Windows.Forms.XPTextBox()
        Me.txtSaturacao = New SteepValley.Windows.Forms.XPTextBox()
        Me.botGrafMulti = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.kryPallete = New ComponentFactory.Krypton.Toolkit.KryptonPalette(Me.components)
        Me.kryCntMenu = New ComponentFactory.Krypton.Toolkit.KryptonContextMenu()
        Me.bgProcess = New System.ComponentModel.BackgroundWorker()
        Me.xptGraficos.SuspendLayout()
        Me.xptFuncaoObjetivo.SuspendLayout()
        Me.gprFO.SuspendLayout()
        CType(Me.gridStatistics, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridStatistics_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xptGeral.SuspendLayout()
        CType(Me.cboIntervalo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.errValidator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuPrincipal.SuspendLayout()
        Me.xptValoresIniciais.SuspendLayout()
        Me.xptParametros.SuspendLayout()
        Me.SuspendLayout()
        '
        'botCalcula
        '
        resources.ApplyResources(Me.botCalcula, "botCalcula")
        Me.botCalcula.Name = "botCalcula"
        Me.botCalcula.Values.Image = My.Resources.Resources.Calculator
        Me.botCalcula.Values.ImageTransparentColor = CType(resources.GetObject("botCalcula.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.botCalcula.Values.Text = resources.GetString("botCalcula.Values.Text")
        '
        'botDados
        '
        resources.ApplyResources(Me.botDados, "botDados")
        Me.botDados.Name = "botDados"
        Me.botDados.Values.Image = My.Resources.Resources.Edit
        Me.botDados.Values.Text = resources.GetString("botDados.Values.Text")
        '
        'xptGraficos
        '
        Me.xptGraficos.BackColor = System.Drawing.Color.Transparent
        Me.xptGraficos.Controls.Add(Me.tchGraficos)
        resources.ApplyResources(Me.xptGraficos, "xptGraficos")
        Me.xptGraficos.Name = "xptGraficos"
        Me.xptGraficos.ThemeFormat.BodyColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xptGraficos.ThemeFormat.BodyFont = New System.Drawing.Font("Tahoma", 8.0!)
        Me.xptGraficos.ThemeFormat.BodyTextColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.xptGraficos.ThemeFormat.BorderColor = System.Drawing.Color.White
        Me.xptGraficos.ThemeFormat.ChevronDown = CType(resources.GetObject("resource.ChevronDown"), System.Drawing.Bitmap)
        Me.xptGraficos.ThemeFormat.ChevronDownHighlight = CType(resources.GetObject("resource.ChevronDownHighlight"), System.Drawing.Bitmap)
        Me.xptGraficos.ThemeFormat.ChevronUp = CType(resources.GetObject("resource.ChevronUp"), System.Drawing.Bitmap)
        Me.xptGraficos.ThemeFormat.ChevronUpHighlight = CType(resources.GetObject("resource.ChevronUpHighlight"), System.Drawing.Bitmap)
        Me.xptGraficos.ThemeFormat.HeaderFont = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.xptGraficos.ThemeFormat.HeaderTextColor = System.Drawing.Color.White
        Me.xptGraficos.ThemeFormat.HeaderTextHighlightColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xptGraficos.ThemeFormat.LeftHeaderColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.xptGraficos.ThemeFormat.RightHeaderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(197, Byte), Integer))
        '
        'tchGraficos
        '
        Me.tchGraficos.Aspect.View3D = False
        Me.tchGraficos.Aspect.ZOffset = 0.0R
        Me.tchGraficos.Axes.Bottom.MaximumOffset = 22
        Me.tchGraficos.Axes.Bottom.MinimumOffset = 22
        Me.tchGraficos.Axes.Bottom.Title.Caption = "Time"
        Me.tchGraficos.Axes.Bottom.Title.Lines = New String() {"Time"}
        Me.tchGraficos.Axes.Bottom.Title.Transparent = True
        Me.tchGraficos.Axes.Depth.Title.Transparent = True
        Me.tchGraficos.Axes.DepthTop.Title.Transparent = True
        Me.tchGraficos.Axes.Left.Title.Caption = "Flow (m3/s)"
        Me.tchGraficos.Axes.Left.Title.Lines = New String() {"Flow (m3/s)"}
        Me.tchGraficos.Axes.Left.Title.Transparent = True
        Me.tchGraficos.Axes.Right.Automatic = False
        Me.tchGraficos.Axes.Right.AutomaticMaximum = False
        Me.tchGraficos.Axes.Right.AutomaticMinimum = False
        Me.tchGraficos.Axes.Right.Inverted = True
        Me.tchGraficos.Axes.Right.Maximum = 2000.0R
        Me.tchGraficos.Axes.Right.MaximumOffset = 37
        Me.tchGraficos.Axes.Right.Minimum = 0.0R
        Me.tchGraficos.Axes.Right.Title.Caption = "Prec (mm)"
        Me.tchGraficos.Axes.Right.Title.Lines = New String() {"Prec (mm)"}
        Me.tchGraficos.Axes.Right.Title.Transparent = True
        Me.tchGraficos.Axes.Top.Title.Transparent = True
        Me.tchGraficos.Axes.Top.Visible = False
        Me.tchGraficos.BackColor = System.Drawing.Color.Transparent
        Me.tchGraficos.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.tchGraficos, "tchGraficos")
        Me.tchGraficos.Header.Lines = New String() {""}
        Me.tchGraficos.Header.Visible = False
        Me.tchGraficos.Legend.Alignment = Steema.TeeChart.LegendAlignments.Bottom
        Me.tchGraficos.Name = "tchGraficos"
        Me.tchGraficos.Panel.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tchGraficos.Series.Add(Me.linQcalc)
        Me.tchGraficos.Series.Add(Me.linQObs)
        Me.tchGraficos.Series.Add(Me.barPrec)
        '
        'linQcalc
        '
        Me.linQcalc.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.linQcalc.Color = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.linQcalc.ColorEach = False
        Me.linQcalc.LinePen.Color = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.linQcalc.Marks.Callout.ArrowHead = Steema.TeeChart.Styles.ArrowHeadStyles.None
        Me.linQcalc.Marks.Callout.ArrowHeadSize = 8
        Me.linQcalc.Marks.Callout.Brush.Color = System.Drawing.Color.Black
        Me.linQcalc.Marks.Callout.Distance = 0
        Me.linQcalc.Marks.Callout.Draw3D = False
        Me.linQcalc.Marks.Callout.Length = 10
        Me.linQcalc.Marks.Callout.Series = Me.linQcalc
        Me.linQcalc.Marks.Callout.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.linQcalc.Marks.Callout.Visible = False
        Me.linQcalc.Marks.Series = Me.linQcalc
        Me.linQcalc.Pointer.Series = Me.linQcalc
        Me.linQcalc.Pointer.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        resources.ApplyResources(Me.linQcalc, "linQcalc")
        Me.linQcalc.XValues.DataMember = "X"
        Me.linQcalc.XValues.Order = Steema.TeeChart.Styles.ValueListOrder.Ascending
        Me.linQcalc.YValues.DataMember = "Y"
        '
        'linQObs
        '
        Me.linQObs.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.linQObs.Color = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.linQObs.ColorEach = False
        Me.linQObs.LinePen.Color = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.linQObs.Marks.Callout.ArrowHead = Steema.TeeChart.Styles.ArrowHeadStyles.None
        Me.linQObs.Marks.Callout.ArrowHeadSize = 8
        Me.linQObs.Marks.Callout.Brush.Color = System.Drawing.Color.Black
        Me.linQObs.Marks.Callout.Distance = 0
        Me.linQObs.Marks.Callout.Draw3D = False
        Me.linQObs.Marks.Callout.Length = 10
        Me.linQObs.Marks.Callout.Series = Me.linQObs
        Me.linQObs.Marks.Callout.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.linQObs.Marks.Callout.Visible = False
        Me.linQObs.Marks.Series = Me.linQObs
        Me.linQObs.Pointer.Series = Me.linQObs
        Me.linQObs.Pointer.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        resources.ApplyResources(Me.linQObs, "linQObs")
        Me.linQObs.XValues.DataMember = "X"
        Me.linQObs.XValues.Order = Steema.TeeChart.Styles.ValueListOrder.Ascending
        Me.linQObs.YValues.DataMember = "Y"
        '
        'barPrec
        '
        Me.barPrec.Brush.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.barPrec.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.barPrec.ColorEach = False
        Me.barPrec.Marks.Callout.ArrowHead = Steema.TeeChart.Styles.ArrowHeadStyles.None
        Me.barPrec.Marks.Callout.ArrowHeadSize = 8
        Me.barPrec.Marks.Callout.Brush.Color = System.Drawing.Color.Black
        Me.barPrec.Marks.Callout.Distance = 0
        Me.barPrec.Marks.Callout.Draw3D = False
        Me.barPrec.Marks.Callout.Length = 20
        Me.barPrec.Marks.Callout.Series = Me.barPrec
        Me.barPrec.Marks.Callout.Style = Steema.TeeChart.Styles.PointerStyles.Rectangle
        Me.barPrec.Marks.Callout.Visible = False
        Me.barPrec.Marks.Series = Me.barPrec
        Me.barPrec.Marks.Visible = False
        Me.barPrec.Pen.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(115, Byte), Integer))
        resources.ApplyResources(Me.barPrec, "barPrec")
        Me.barPrec.VertAxis = Steema.TeeChart.Styles.VerticalAxis.Right
        Me.barPrec.XValues.DataMember = "X"
        Me.barPrec.XValues.Order = Steema.TeeChart.Styles.ValueListOrder.Ascending
        Me.barPrec.YValues.DataMember = "Bar"
        '
        'txtCC
        '
        resources.ApplyResources(Me.txtCC, "txtCC")
        Me.txtCC.Name = "txtCC"
        '
        'xptFuncaoObjetivo
        '
        Me.xptFuncaoObjetivo.BackColor = System.Drawing.Color.Transparent
        Me.xptFuncaoObjetivo.Controls.Add(Me.botGraficos)
        Me.xptFuncaoObjetivo.Controls.Add(Me.gprFO)
        Me.xptFuncaoObjetivo.Controls.Add(Me.rdPSO)
        Me.xptFuncaoObjetivo.Controls.Add(Me.rdGA)
        Me.xptFuncaoObjetivo.Controls.Add(Me.rdDE)
        Me.xptFuncaoObjetivo.Controls.Add(Me.gridStatistics)
        Me.xptFuncaoObjetivo.Controls.Add(Me.botCalcula)
        Me.xptFuncaoObjetivo.Controls.Add(Me.botOtimizaDE)
        resources.ApplyResources(Me.xptFuncaoObjetivo, "xptFuncaoObjetivo")
        Me.xptFuncaoObjetivo.Name = "xptFuncaoObjetivo"
        Me.xptFuncaoObjetivo.ThemeFormat.BodyColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xptFuncaoObjetivo.ThemeFormat.BodyFont = New System.Drawing.Font("Tahoma", 8.0!)
        Me.xptFuncaoObjetivo.ThemeFormat.BodyTextColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.xptFuncaoObjetivo.ThemeFormat.BorderColor = System.Drawing.Color.White
        Me.xptFuncaoObjetivo.ThemeFormat.ChevronDown = CType(resources.GetObject("resource.ChevronDown1"), System.Drawing.Bitmap)
        Me.xptFuncaoObjetivo.ThemeFormat.ChevronDownHighlight = CType(resources.GetObject("resource.ChevronDownHighlight1"), System.Drawing.Bitmap)
        Me.xptFuncaoObjetivo.ThemeFormat.ChevronUp = CType(resources.GetObject("resource.ChevronUp1"), System.Drawing.Bitmap)
        Me.xptFuncaoObjetivo.ThemeFormat.ChevronUpHighlight = CType(resources.GetObject("resource.ChevronUpHighlight1"), System.Drawing.Bitmap)
        Me.xptFuncaoObjetivo.ThemeFormat.HeaderFont = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.xptFuncaoObjetivo.ThemeFormat.HeaderTextColor = System.Drawing.Color.White
        Me.xptFuncaoObjetivo.ThemeFormat.HeaderTextHighlightColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xptFuncaoObjetivo.ThemeFormat.LeftHeaderColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.xptFuncaoObjetivo.ThemeFormat.RightHeaderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(197, Byte), Integer))
        '
        'botGraficos
        '
        resources.ApplyResources(Me.botGraficos, "botGraficos")
        Me.botGraficos.Name = "botGraficos"
        Me.botGraficos.Values.Image = CType(resources.GetObject("botGraficos.Values.Image"), System.Drawing.Image)
        Me.botGraficos.Values.Text = resources.GetString("botGraficos.Values.Text")
        '
        'gprFO
        '
        Me.gprFO.Controls.Add(Me.rdFOSSR)
        Me.gprFO.Controls.Add(Me.txtPWRMSE)
        Me.gprFO.Controls.Add(Me.txtSSR)
        Me.gprFO.Controls.Add(Me.rdFOPEV)
        Me.gprFO.Controls.Add(Me.txtSAR)
        Me.gprFO.Controls.Add(Me.txtPEV)
        Me.gprFO.Controls.Add(Me.rdFOSAR)
        Me.gprFO.Controls.Add(Me.rdFOPEPF)
        Me.gprFO.Controls.Add(Me.rdFOPWRMSE)
        Me.gprFO.Controls.Add(Me.txtPEPF)
        resources.ApplyResources(Me.gprFO, "gprFO")
        Me.gprFO.Name = "gprFO"
        Me.gprFO.TabStop = False
        '
        'rdFOSSR
        '
        Me.rdFOSSR.Checked = True
        Me.rdFOSSR.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rdFOSSR.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ShortText
        resources.ApplyResources(Me.rdFOSSR, "rdFOSSR")
        Me.rdFOSSR.Name = "rdFOSSR"
        Me.rdFOSSR.Values.Text = resources.GetString("rdFOSSR.Values.Text")
        '
        'txtPWRMSE
        '
        resources.ApplyResources(Me.txtPWRMSE, "txtPWRMSE")
        Me.txtPWRMSE.Name = "txtPWRMSE"
        '
        'txtSSR
        '
        resources.ApplyResources(Me.txtSSR, "txtSSR")
        Me.txtSSR.Name = "txtSSR"
        '
        'rdFOPEV
        '
        Me.rdFOPEV.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ShortText
        resources.ApplyResources(Me.rdFOPEV, "rdFOPEV")
        Me.rdFOPEV.Name = "rdFOPEV"
        Me.rdFOPEV.Values.Text = resources.GetString("rdFOPEV.Values.Text")
        '
        'txtSAR
        '
        resources.ApplyResources(Me.txtSAR, "txtSAR")
        Me.txtSAR.Name = "txtSAR"
        '
        'txtPEV
        '
        resources.ApplyResources(Me.txtPEV, "txtPEV")
        Me.txtPEV.Name = "txtPEV"
        '
        'rdFOSAR
        '
        Me.rdFOSAR.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ShortText
        resources.ApplyResources(Me.rdFOSAR, "rdFOSAR")
        Me.rdFOSAR.Name = "rdFOSAR"
        Me.rdFOSAR.Values.Text = resources.GetString("rdFOSAR.Values.Text")
        '
        'rdFOPEPF
        '
        Me.rdFOPEPF.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ShortText
        resources.ApplyResources(Me.rdFOPEPF, "rdFOPEPF")
        Me.rdFOPEPF.Name = "rdFOPEPF"
        Me.rdFOPEPF.Values.Text = resources.GetString("rdFOPEPF.Values.Text")
        '
        'rdFOPWRMSE
        '
        Me.rdFOPWRMSE.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ShortText
        resources.ApplyResources(Me.rdFOPWRMSE, "rdFOPWRMSE")
        Me.rdFOPWRMSE.Name = "rdFOPWRMSE"
        Me.rdFOPWRMSE.Values.Text = resources.GetString("rdFOPWRMSE.Values.Text")
        '
        'txtPEPF
        '
        resources.ApplyResources(Me.txtPEPF, "txtPEPF")
        Me.txtPEPF.Name = "txtPEPF"
        '
        'rdPSO
        '
        resources.ApplyResources(Me.rdPSO, "rdPSO")
        Me.rdPSO.Name = "rdPSO"
        Me.rdPSO.Values.Text = resources.GetString("rdPSO.Values.Text")
        '
        'rdGA
        '
        resources.ApplyResources(Me.rdGA, "rdGA")
        Me.rdGA.Name = "rdGA"
        Me.rdGA.Values.Text = resources.GetString("rdGA.Values.Text")
        '
        'rdDE
        '
        Me.rdDE.Checked = True
        resources.ApplyResources(Me.rdDE, "rdDE")
        Me.rdDE.Name = "rdDE"
        Me.rdDE.Values.Text = resources.GetString("rdDE.Values.Text")
        '
        'gridStatistics
        '
        resources.ApplyResources(Me.gridStatistics, "gridStatistics")
        Me.gridStatistics.AllowUserZoom = False
        Me.gridStatistics.BackColor = System.Drawing.SystemColors.Control
        Me.gridStatistics.EditModeReplace = True
        Me.gridStatistics.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.gridStatistics.Name = "gridStatistics"
        Me.gridStatistics.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.gridStatistics_Sheet1})
        Me.gridStatistics.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.Always
        Me.gridStatistics.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'gridStatistics_Sheet1
        '
        Me.gridStatistics_Sheet1.Reset()
        Me.gridStatistics_Sheet1.SheetName = "Sheet1"
        Me.gridStatistics_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.gridStatistics_Sheet1.ColumnCount = 2
        Me.gridStatistics_Sheet1.RowCount = 6
        Me.gridStatistics_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Colorful4
        '
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.gridStatistics_Sheet1.AutoCalculation = False
        Me.gridStatistics_Sheet1.Cells.Get(0, 0).Value = "PEPF (%)"
        NumberCellType1.DecimalPlaces = 4
        Me.gridStatistics_Sheet1.Cells.Get(0, 1).CellType = NumberCellType1
        Me.gridStatistics_Sheet1.Cells.Get(1, 0).Value = "PEV (%)"
        NumberCellType2.DecimalPlaces = 4
        Me.gridStatistics_Sheet1.Cells.Get(1, 1).CellType = NumberCellType2
        Me.gridStatistics_Sheet1.Cells.Get(2, 0).Value = "CORR"
        NumberCellType3.DecimalPlaces = 4
        Me.gridStatistics_Sheet1.Cells.Get(2, 1).CellType = NumberCellType3
        Me.gridStatistics_Sheet1.Cells.Get(3, 0).Value = "RBIAS (%)"
        NumberCellType4.DecimalPlaces = 4
        Me.gridStatistics_Sheet1.Cells.Get(3, 1).CellType = NumberCellType4
        Me.gridStatistics_Sheet1.Cells.Get(4, 0).Value = "RRMS (%)"
        NumberCellType5.DecimalPlaces = 4
        Me.gridStatistics_Sheet1.Cells.Get(4, 1).CellType = NumberCellType5
        Me.gridStatistics_Sheet1.Cells.Get(5, 0).Value = "RPWRMS (%)"
        NumberCellType6.DecimalPlaces = 4
        Me.gridStatistics_Sheet1.Cells.Get(5, 1).CellType = NumberCellType6
        Me.gridStatistics_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.gridStatistics_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridStatistics_Sheet1.ColumnFooter.DefaultStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridStatistics_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridStatistics_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.gridStatistics_Sheet1.ColumnFooter.DefaultStyle.Parent = "HeaderDefault"
        Me.gridStatistics_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.gridStatistics_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.gridStatistics_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridStatistics_Sheet1.ColumnFooterSheetCornerStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridStatistics_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridStatistics_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.gridStatistics_Sheet1.ColumnFooterSheetCornerStyle.Parent = "HeaderDefault"
        Me.gridStatistics_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.gridStatistics_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Parameter"
        Me.gridStatistics_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Value"
        Me.gridStatistics_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.gridStatistics_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridStatistics_Sheet1.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridStatistics_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridStatistics_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.gridStatistics_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.gridStatistics_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.gridStatistics_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.gridStatistics_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.gridStatistics_Sheet1.Columns.Get(0).Label = "Parameter"
        Me.gridStatistics_Sheet1.Columns.Get(0).Width = 98.0!
        NumberCellType7.DecimalPlaces = 4
        Me.gridStatistics_Sheet1.Columns.Get(1).CellType = NumberCellType7
        Me.gridStatistics_Sheet1.Columns.Get(1).Label = "Value"
        Me.gridStatistics_Sheet1.Columns.Get(1).Width = 112.0!
        Me.gridStatistics_Sheet1.DataAutoCellTypes = False
        Me.gridStatistics_Sheet1.DataAutoHeadings = False
        Me.gridStatistics_Sheet1.DataAutoSizeColumns = False
        Me.gridStatistics_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.White
        Me.gridStatistics_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridStatistics_Sheet1.DefaultStyle.Locked = False
        Me.gridStatistics_Sheet1.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.gridStatistics_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.gridStatistics_Sheet1.RowHeader.AutoText = FarPoint.Win.Spread.HeaderAutoText.Blank
        Me.gridStatistics_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.gridStatistics_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.gridStatistics_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridStatistics_Sheet1.RowHeader.DefaultStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridStatistics_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridStatistics_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.gridStatistics_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.gridStatistics_Sheet1.RowHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.gridStatistics_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.gridStatistics_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.gridStatistics_Sheet1.RowHeader.Visible = False
        Me.gridStatistics_Sheet1.Rows.Get(0).Height = 18.0!
        Me.gridStatistics_Sheet1.Rows.Get(1).Height = 18.0!
        Me.gridStatistics_Sheet1.Rows.Get(2).Height = 18.0!
        Me.gridStatistics_Sheet1.Rows.Get(3).Height = 18.0!
        Me.gridStatistics_Sheet1.Rows.Get(4).Height = 18.0!
        Me.gridStatistics_Sheet1.Rows.Get(5).Height = 18.0!
        Me.gridStatistics_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridStatistics_Sheet1.SheetCornerStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridStatistics_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridStatistics_Sheet1.SheetCornerStyle.Locked = False
        Me.gridStatistics_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.gridStatistics_Sheet1.SheetCornerStyle.Parent = "HeaderDefault"
        Me.gridStatistics_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.gridStatistics_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'botOtimizaDE
        '
        resources.ApplyResources(Me.botOtimizaDE, "botOtimizaDE")
        Me.botOtimizaDE.Name = "botOtimizaDE"
        Me.botOtimizaDE.Values.Image = My.Resources.Resources.Go
        Me.botOtimizaDE.Values.ImageTransparentColor = CType(resources.GetObject("botOtimizaDE.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.botOtimizaDE.Values.Text = resources.GetString("botOtimizaDE.Values.Text")
        '
        'lblCapacidadeCampo
        '
        resources.ApplyResources(Me.lblCapacidadeCampo, "lblCapacidadeCampo")
        Me.lblCapacidadeCampo.Name = "lblCapacidadeCampo"
        Me.lblCapacidadeCampo.Values.Text = resources.GetString("lblCapacidadeCampo.Values.Text")
        '
        'lblAI
        '
        resources.ApplyResources(Me.lblAI, "lblAI")
        Me.lblAI.Name = "lblAI"
        Me.lblAI.Values.Text = resources.GetString("lblAI.Values.Text")
        '
        'KryptonLabel3
        '
        resources.ApplyResources(Me.KryptonLabel3, "KryptonLabel3")
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Values.Text = resources.GetString("KryptonLabel3.Values.Text")
        '
        'botInicio
        '
        resources.ApplyResources(Me.botInicio, "botInicio")
        Me.botInicio.Name = "botInicio"
        Me.botInicio.Values.Image = My.Resources.Resources.Calculator
        '
        'xptGeral
        '
        Me.xptGeral.BackColor = System.Drawing.Color.Transparent
        Me.xptGeral.Controls.Add(Me.cboIntervalo)
        Me.xptGeral.Controls.Add(Me.botInicio)
        Me.xptGeral.Controls.Add(Me.botDados)
        Me.xptGeral.Controls.Add(Me.botCancel)
        Me.xptGeral.Controls.Add(Me.botAlteraNPeriodos)
        Me.xptGeral.Controls.Add(Me.lblInicio)
        Me.xptGeral.Controls.Add(Me.lblTipoModelo)
        Me.xptGeral.Controls.Add(Me.txtNPeriodos)
        Me.xptGeral.Controls.Add(Me.lblDescricao)
        Me.xptGeral.Controls.Add(Me.lblPeriodos)
        Me.xptGeral.Controls.Add(Me.txtDescricao)
        resources.ApplyResources(Me.xptGeral, "xptGeral")
        Me.xptGeral.Name = "xptGeral"
        Me.xptGeral.ThemeFormat.BodyColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xptGeral.ThemeFormat.BodyFont = New System.Drawing.Font("Tahoma", 8.0!)
        Me.xptGeral.ThemeFormat.BodyTextColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.xptGeral.ThemeFormat.BorderColor = System.Drawing.Color.White
        Me.xptGeral.ThemeFormat.ChevronDown = CType(resources.GetObject("resource.ChevronDown2"), System.Drawing.Bitmap)
        Me.xptGeral.ThemeFormat.ChevronDownHighlight = CType(resources.GetObject("resource.ChevronDownHighlight2"), System.Drawing.Bitmap)
        Me.xptGeral.ThemeFormat.ChevronUp = CType(resources.GetObject("resource.ChevronUp2"), System.Drawing.Bitmap)
        Me.xptGeral.ThemeFormat.ChevronUpHighlight = CType(resources.GetObject("resource.ChevronUpHighlight2"), System.Drawing.Bitmap)
        Me.xptGeral.ThemeFormat.HeaderFont = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.xptGeral.ThemeFormat.HeaderTextColor = System.Drawing.Color.White
        Me.xptGeral.ThemeFormat.HeaderTextHighlightColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xptGeral.ThemeFormat.LeftHeaderColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.xptGeral.ThemeFormat.RightHeaderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(197, Byte), Integer))
        '
        'cboIntervalo
        '
        Me.cboIntervalo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIntervalo.DropDownWidth = 92
        Me.cboIntervalo.Items.AddRange(New Object() {resources.GetString("cboIntervalo.Items"), resources.GetString("cboIntervalo.Items1"), resources.GetString("cboIntervalo.Items2")})
        resources.ApplyResources(Me.cboIntervalo, "cboIntervalo")
        Me.cboIntervalo.Name = "cboIntervalo"
        '
        'botCancel
        '
        resources.ApplyResources(Me.botCancel, "botCancel")
        Me.botCancel.Name = "botCancel"
        Me.botCancel.Values.Text = resources.GetString("botCancel.Values.Text")
        '
        'botAlteraNPeriodos
        '
        resources.ApplyResources(Me.botAlteraNPeriodos, "botAlteraNPeriodos")
        Me.botAlteraNPeriodos.Name = "botAlteraNPeriodos"
        Me.botAlteraNPeriodos.Values.Text = resources.GetString("botAlteraNPeriodos.Values.Text")
        '
        'lblInicio
        '
        resources.ApplyResources(Me.lblInicio, "lblInicio")
        Me.lblInicio.Name = "lblInicio"
        Me.lblInicio.Values.Text = resources.GetString("lblInicio.Values.Text")
        '
        'lblTipoModelo
        '
        resources.ApplyResources(Me.lblTipoModelo, "lblTipoModelo")
        Me.lblTipoModelo.Name = "lblTipoModelo"
        Me.lblTipoModelo.Values.Text = resources.GetString("lblTipoModelo.Values.Text")
        '
        'txtNPeriodos
        '
        Me.txtNPeriodos.CausesValidation = False
        resources.ApplyResources(Me.txtNPeriodos, "txtNPeriodos")
        Me.txtNPeriodos.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.txtNPeriodos.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtNPeriodos.Name = "txtNPeriodos"
        Me.txtNPeriodos.Value = New Decimal(New Integer() {24, 0, 0, 0})
        '
        'lblDescricao
        '
        resources.ApplyResources(Me.lblDescricao, "lblDescricao")
        Me.lblDescricao.Name = "lblDescricao"
        Me.lblDescricao.Values.Text = resources.GetString("lblDescricao.Values.Text")
        '
        'lblPeriodos
        '
        resources.ApplyResources(Me.lblPeriodos, "lblPeriodos")
        Me.lblPeriodos.Name = "lblPeriodos"
        Me.lblPeriodos.Values.Text = resources.GetString("lblPeriodos.Values.Text")
        '
        'txtDescricao
        '
        resources.ApplyResources(Me.txtDescricao, "txtDescricao")
        Me.txtDescricao.Multiline = True
        Me.txtDescricao.Name = "txtDescricao"
        '
        'errValidator
        '
        Me.errValidator.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.errValidator.ContainerControl = Me
        '
        'txtAI
        '
        resources.ApplyResources(Me.txtAI, "txtAI")
        Me.txtAI.Name = "txtAI"
        '
        'mnuPrincipal
        '
        resources.ApplyResources(Me.mnuPrincipal, "mnuPrincipal")
        Me.mnuPrincipal.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.botNovo, Me.botAbre, Me.botSalva, Me.botSalvaComo, Me.botConfig, Me.botAjuda, Me.botAbout, Me.botFecha, Me.botLingua})
        Me.mnuPrincipal.Name = "mnuPrincipal"
        '
        'botNovo
        '
        Me.botNovo.Image = My.Resources.Resources._New
        resources.ApplyResources(Me.botNovo, "botNovo")
        Me.botNovo.Name = "botNovo"
        '
        'botAbre
        '
        Me.botAbre.Image = My.Resources.Resources.Open
        resources.ApplyResources(Me.botAbre, "botAbre")
        Me.botAbre.Name = "botAbre"
        '
        'botSalva
        '
        Me.botSalva.Image = My.Resources.Resources.Save
        resources.ApplyResources(Me.botSalva, "botSalva")
        Me.botSalva.Name = "botSalva"
        '
        'botSalvaComo
        '
        Me.botSalvaComo.Image = My.Resources.Resources.SaveAs
        resources.ApplyResources(Me.botSalvaComo, "botSalvaComo")
        Me.botSalvaComo.Name = "botSalvaComo"
        '
        'botConfig
        '
        Me.botConfig.Image = My.Resources.Resources.Config
        resources.ApplyResources(Me.botConfig, "botConfig")
        Me.botConfig.Name = "botConfig"
        '
        'botAjuda
        '
        Me.botAjuda.Image = My.Resources.Resources.Help
        resources.ApplyResources(Me.botAjuda, "botAjuda")
        Me.botAjuda.Name = "botAjuda"
        '
        'botAbout
        '
        Me.botAbout.Image = My.Resources.Resources.About
        resources.ApplyResources(Me.botAbout, "botAbout")
        Me.botAbout.Name = "botAbout"
        '
        'botFecha
        '
        Me.botFecha.Image = My.Resources.Resources.Close
        resources.ApplyResources(Me.botFecha, "botFecha")
        Me.botFecha.Name = "botFecha"
        '
        'botLingua
        '
        resources.ApplyResources(Me.botLingua, "botLingua")
        Me.botLingua.Name = "botLingua"
        '
        'xptValoresIniciais
        '
        Me.xptValoresIniciais.BackColor = System.Drawing.Color.Transparent
        Me.xptValoresIniciais.Controls.Add(Me.txtArea)
        Me.xptValoresIniciais.Controls.Add(Me.txtEscoamentoInicial)
        Me.xptValoresIniciais.Controls.Add(Me.lblCapacidadeCampo)
        Me.xptValoresIniciais.Controls.Add(Me.txtCC)
        Me.xptValoresIniciais.Controls.Add(Me.lblAI)
        Me.xptValoresIniciais.Controls.Add(Me.txtAI)
        Me.xptValoresIniciais.Controls.Add(Me.KryptonLabel3)
        Me.xptValoresIniciais.Controls.Add(Me.lblEscomentoBasico)
        Me.xptValoresIniciais.Controls.Add(Me.lblTeorUmidade)
        Me.xptValoresIniciais.Controls.Add(Me.txtTeorUmidade)
        resources.ApplyResources(Me.xptValoresIniciais, "xptValoresIniciais")
        Me.xptValoresIniciais.Name = "xptValoresIniciais"
        Me.xptValoresIniciais.ThemeFormat.BodyColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xptValoresIniciais.ThemeFormat.BodyFont = New System.Drawing.Font("Tahoma", 8.0!)
        Me.xptValoresIniciais.ThemeFormat.BodyTextColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.xptValoresIniciais.ThemeFormat.BorderColor = System.Drawing.Color.White
        Me.xptValoresIniciais.ThemeFormat.ChevronDown = CType(resources.GetObject("resource.ChevronDown3"), System.Drawing.Bitmap)
        Me.xptValoresIniciais.ThemeFormat.ChevronDownHighlight = CType(resources.GetObject("resource.ChevronDownHighlight3"), System.Drawing.Bitmap)
        Me.xptValoresIniciais.ThemeFormat.ChevronUp = CType(resources.GetObject("resource.ChevronUp3"), System.Drawing.Bitmap)
        Me.xptValoresIniciais.ThemeFormat.ChevronUpHighlight = CType(resources.GetObject("resource.ChevronUpHighlight3"), System.Drawing.Bitmap)
        Me.xptValoresIniciais.ThemeFormat.HeaderFont = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.xptValoresIniciais.ThemeFormat.HeaderTextColor = System.Drawing.Color.White
        Me.xptValoresIniciais.ThemeFormat.HeaderTextHighlightColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xptValoresIniciais.ThemeFormat.LeftHeaderColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.xptValoresIniciais.ThemeFormat.RightHeaderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(197, Byte), Integer))
        '
        'txtArea
        '
        resources.ApplyResources(Me.txtArea, "txtArea")
        Me.txtArea.Name = "txtArea"
        '
        'txtEscoamentoInicial
        '
        resources.ApplyResources(Me.txtEscoamentoInicial, "txtEscoamentoInicial")
        Me.txtEscoamentoInicial.Name = "txtEscoamentoInicial"
        '
        'lblEscomentoBasico
        '
        resources.ApplyResources(Me.lblEscomentoBasico, "lblEscomentoBasico")
        Me.lblEscomentoBasico.Name = "lblEscomentoBasico"
        Me.lblEscomentoBasico.Values.Text = resources.GetString("lblEscomentoBasico.Values.Text")
        '
        'lblTeorUmidade
        '
        resources.ApplyResources(Me.lblTeorUmidade, "lblTeorUmidade")
        Me.lblTeorUmidade.Name = "lblTeorUmidade"
        Me.lblTeorUmidade.Values.Text = resources.GetString("lblTeorUmidade.Values.Text")
        '
        'txtTeorUmidade
        '
        resources.ApplyResources(Me.txtTeorUmidade, "txtTeorUmidade")
        Me.txtTeorUmidade.Name = "txtTeorUmidade"
        '
        'botLimites
        '
        resources.ApplyResources(Me.botLimites, "botLimites")
        Me.botLimites.Name = "botLimites"
        Me.botLimites.Values.Image = My.Resources.Resources.Recycle
        Me.botLimites.Values.ImageTransparentColor = CType(resources.GetObject("botLimites.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.botLimites.Values.Text = resources.GetString("botLimites.Values.Text")
        '
        'xptParametros
        '
        Me.xptParametros.BackColor = System.Drawing.Color.Transparent
        Me.xptParametros.Controls.Add(Me.botLimites)
        Me.xptParametros.Controls.Add(Me.txtTC)
        Me.xptParametros.Controls.Add(Me.chkTC)
        Me.xptParametros.Controls.Add(Me.txtK2t)
        Me.xptParametros.Controls.Add(Me.chkK2t)
        Me.xptParametros.Controls.Add(Me.txtEcoef)
        Me.xptParametros.Controls.Add(Me.chkSaturacao)
        Me.xptParametros.Controls.Add(Me.chkECoef)
        Me.xptParametros.Controls.Add(Me.chkPes)
        Me.xptParametros.Controls.Add(Me.txtKkt)
        Me.xptParametros.Controls.Add(Me.chkCrec)
        Me.xptParametros.Controls.Add(Me.txtCrec)
        Me.xptParametros.Controls.Add(Me.chkKkt)
        Me.xptParametros.Controls.Add(Me.txtPes)
        Me.xptParametros.Controls.Add(Me.txtSaturacao)
        resources.ApplyResources(Me.xptParametros, "xptParametros")
        Me.xptParametros.Name = "xptParametros"
        Me.xptParametros.ThemeFormat.BodyColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xptParametros.ThemeFormat.BodyFont = New System.Drawing.Font("Tahoma", 8.0!)
        Me.xptParametros.ThemeFormat.BodyTextColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.xptParametros.ThemeFormat.BorderColor = System.Drawing.Color.White
        Me.xptParametros.ThemeFormat.ChevronDown = CType(resources.GetObject("resource.ChevronDown4"), System.Drawing.Bitmap)
        Me.xptParametros.ThemeFormat.ChevronDownHighlight = CType(resources.GetObject("resource.ChevronDownHighlight4"), System.Drawing.Bitmap)
        Me.xptParametros.ThemeFormat.ChevronUp = CType(resources.GetObject("resource.ChevronUp4"), System.Drawing.Bitmap)
        Me.xptParametros.ThemeFormat.ChevronUpHighlight = CType(resources.GetObject("resource.ChevronUpHighlight4"), System.Drawing.Bitmap)
        Me.xptParametros.ThemeFormat.HeaderFont = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.xptParametros.ThemeFormat.HeaderTextColor = System.Drawing.Color.White
        Me.xptParametros.ThemeFormat.HeaderTextHighlightColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xptParametros.ThemeFormat.LeftHeaderColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.xptParametros.ThemeFormat.RightHeaderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(197, Byte), Integer))
        '
        'txtTC
        '
        resources.ApplyResources(Me.txtTC, "txtTC")
        Me.txtTC.Name = "txtTC"
        '
        'chkTC
        '
        Me.chkTC.Checked = True
        Me.chkTC.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTC.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ShortText
        resources.ApplyResources(Me.chkTC, "chkTC")
        Me.chkTC.Name = "chkTC"
        Me.chkTC.Values.Text = resources.GetString("chkTC.Values.Text")
        '
        'txtK2t
        '
        resources.ApplyResources(Me.txtK2t, "txtK2t")
        Me.txtK2t.Name = "txtK2t"
        '
        'chkK2t
        '
        Me.chkK2t.Checked = True
        Me.chkK2t.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkK2t.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ShortText
        resources.ApplyResources(Me.chkK2t, "chkK2t")
        Me.chkK2t.Name = "chkK2t"
        Me.chkK2t.Values.Text = resources.GetString("chkK2t.Values.Text")
        '
        'txtEcoef
        '
        resources.ApplyResources(Me.txtEcoef, "txtEcoef")
        Me.txtEcoef.Name = "txtEcoef"
        '
        'chkSaturacao
        '
        Me.chkSaturacao.Checked = True
        Me.chkSaturacao.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSaturacao.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ShortText
        resources.ApplyResources(Me.chkSaturacao, "chkSaturacao")
        Me.chkSaturacao.Name = "chkSaturacao"
        Me.chkSaturacao.Values.Text = resources.GetString("chkSaturacao.Values.Text")
        '
        'chkECoef
        '
        Me.chkECoef.Checked = True
        Me.chkECoef.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkECoef.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ShortText
        resources.ApplyResources(Me.chkECoef, "chkECoef")
        Me.chkECoef.Name = "chkECoef"
        Me.chkECoef.Values.Text = resources.GetString("chkECoef.Values.Text")
        '
        'chkPes
        '
        Me.chkPes.Checked = True
        Me.chkPes.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPes.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ShortText
        resources.ApplyResources(Me.chkPes, "chkPes")
        Me.chkPes.Name = "chkPes"
        Me.chkPes.Values.Text = resources.GetString("chkPes.Values.Text")
        '
        'txtKkt
        '
        resources.ApplyResources(Me.txtKkt, "txtKkt")
        Me.txtKkt.Name = "txtKkt"
        '
        'chkCrec
        '
        Me.chkCrec.Checked = True
        Me.chkCrec.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCrec.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ShortText
        resources.ApplyResources(Me.chkCrec, "chkCrec")
        Me.chkCrec.Name = "chkCrec"
        Me.chkCrec.Values.Text = resources.GetString("chkCrec.Values.Text")
        '
        'txtCrec
        '
        resources.ApplyResources(Me.txtCrec, "txtCrec")
        Me.txtCrec.Name = "txtCrec"
        '
        'chkKkt
        '
        Me.chkKkt.Checked = True
        Me.chkKkt.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkKkt.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ShortText
        resources.ApplyResources(Me.chkKkt, "chkKkt")
        Me.chkKkt.Name = "chkKkt"
        Me.chkKkt.Values.Text = resources.GetString("chkKkt.Values.Text")
        '
        'txtPes
        '
        resources.ApplyResources(Me.txtPes, "txtPes")
        Me.txtPes.Name = "txtPes"
        '
        'txtSaturacao
        '
        Me.txtSaturacao.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        resources.ApplyResources(Me.txtSaturacao, "txtSaturacao")
        Me.txtSaturacao.Name = "txtSaturacao"
        '
        'botGrafMulti
        '
        resources.ApplyResources(Me.botGrafMulti, "botGrafMulti")
        Me.botGrafMulti.Name = "botGrafMulti"
        Me.botGrafMulti.Values.Image = CType(resources.GetObject("botGrafMulti.Values.Image"), System.Drawing.Image)
        Me.botGrafMulti.Values.Text = resources.GetString("botGrafMulti.Values.Text")
        '
        'frmSmap
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.botGrafMulti)
        Me.Controls.Add(Me.mnuPrincipal)
        Me.Controls.Add(Me.xptGeral)
        Me.Controls.Add(Me.xptValoresIniciais)
        Me.Controls.Add(Me.xptParametros)
        Me.Controls.Add(Me.xptGraficos)
        Me.Controls.Add(Me.xptFuncaoObjetivo)
        Me.MaximizeBox = False
        Me.Name = "frmSmap"
        Me.xptGraficos.ResumeLayout(False)
        Me.xptFuncaoObjetivo.ResumeLayout(False)
        Me.xptFuncaoObjetivo.PerformLayout()
        Me.gprFO.ResumeLayout(False)
        Me.gprFO.PerformLayout()
        CType(Me.gridStatistics, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridStatistics_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xptGeral.ResumeLayout(False)
        Me.xptGeral.PerformLayout()
        CType(Me.cboIntervalo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.errValidator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuPrincipal.ResumeLayout(False)
        Me.mnuPrincipal.PerformLayout()
        Me.xptValoresIniciais.ResumeLayout(False)
        Me.xptValoresIniciais.PerformLayout()
        Me.xptParametros.ResumeLayout(False)
        Me.xptParametros.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents errValidator As System.Windows.Forms.ErrorProvider
    Friend WithEvents xptGraficos As SteepValley.Windows.Forms.ThemedControls.XPTaskBoxSpecial
    Friend WithEvents tchGraficos As Steema.TeeChart.TChart
    Friend WithEvents linQcalc As Steema.TeeChart.Styles.Line
    Friend WithEvents linQObs As Steema.TeeChart.Styles.Line
    Friend WithEvents barPrec As Steema.TeeChart.Styles.Bar
    Friend WithEvents xptFuncaoObjetivo As SteepValley.Windows.Forms.ThemedControls.XPTaskBoxSpecial
    Friend WithEvents txtSSR As SteepValley.Windows.Forms.XPTextBox
    Friend WithEvents xptGeral As SteepValley.Windows.Forms.ThemedControls.XPTaskBoxSpecial
    Friend WithEvents txtDescricao As SteepValley.Windows.Forms.XPTextBox
    Friend WithEvents mnuPrincipal As System.Windows.Forms.ToolStrip
    Friend WithEvents botNovo As System.Windows.Forms.ToolStripButton
    Friend WithEvents botAbre As System.Windows.Forms.ToolStripButton
    Friend WithEvents botSalva As System.Windows.Forms.ToolStripButton
    Friend WithEvents botSalvaComo As System.Windows.Forms.ToolStripButton
    Friend WithEvents botConfig As System.Windows.Forms.ToolStripButton
    Friend WithEvents botFecha As System.Windows.Forms.ToolStripButton
    Friend WithEvents botLingua As System.Windows.Forms.ToolStripButton
    Friend WithEvents xptValoresIniciais As SteepValley.Windows.Forms.ThemedControls.XPTaskBoxSpecial
    Friend WithEvents txtCC As SteepValley.Windows.Forms.XPTextBox
    Friend WithEvents txtAI As SteepValley.Windows.Forms.XPTextBox
    Friend WithEvents txtArea As SteepValley.Windows.Forms.XPTextBox
    Friend WithEvents txtEscoamentoInicial As SteepValley.Windows.Forms.XPTextBox
    Friend WithEvents txtTeorUmidade As SteepValley.Windows.Forms.XPTextBox
    Friend WithEvents xptParametros As SteepValley.Windows.Forms.ThemedControls.XPTaskBoxSpecial
    Friend WithEvents txtTC As SteepValley.Windows.Forms.XPTextBox
    Friend WithEvents txtK2t As SteepValley.Windows.Forms.XPTextBox
    Friend WithEvents txtEcoef As SteepValley.Windows.Forms.XPTextBox
    Friend WithEvents txtKkt As SteepValley.Windows.Forms.XPTextBox
    Friend WithEvents txtCrec As SteepValley.Windows.Forms.XPTextBox
    Friend WithEvents txtPes As SteepValley.Windows.Forms.XPTextBox
    Friend WithEvents txtSaturacao As SteepValley.Windows.Forms.XPTextBox
    Friend WithEvents gridStatistics As FarPoint.Win.Spread.FpSpread
    Friend WithEvents gridStatistics_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents txtPWRMSE As SteepValley.Windows.Forms.XPTextBox
    Friend WithEvents txtSAR As SteepValley.Windows.Forms.XPTextBox
    Friend WithEvents txtPEPF As SteepValley.Windows.Forms.XPTextBox
    Friend WithEvents txtPEV As SteepValley.Windows.Forms.XPTextBox
    Friend WithEvents gprFO As System.Windows.Forms.GroupBox
    Friend WithEvents botAbout As System.Windows.Forms.ToolStripButton
    Friend WithEvents botAjuda As System.Windows.Forms.ToolStripButton
    Friend WithEvents bgProcess As System.ComponentModel.BackgroundWorker
    Private WithEvents kryManager As ComponentFactory.Krypton.Toolkit.KryptonManager
    Private WithEvents botCalcula As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents botOtimizaDE As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents botInicio As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents botDados As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents botCancel As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents botAlteraNPeriodos As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents lblInicio As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Private WithEvents lblTipoModelo As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Private WithEvents txtNPeriodos As ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
    Private WithEvents lblDescricao As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Private WithEvents lblPeriodos As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Private WithEvents lblCapacidadeCampo As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Private WithEvents lblAI As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Private WithEvents KryptonLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Private WithEvents lblEscomentoBasico As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Private WithEvents lblTeorUmidade As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Private WithEvents botLimites As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents chkTC As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Private WithEvents chkK2t As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Private WithEvents chkSaturacao As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Private WithEvents chkECoef As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Private WithEvents chkPes As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Private WithEvents chkCrec As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Private WithEvents chkKkt As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Private WithEvents kryPallete As ComponentFactory.Krypton.Toolkit.KryptonPalette
    Private WithEvents kryCntMenu As ComponentFactory.Krypton.Toolkit.KryptonContextMenu
    Private WithEvents botGraficos As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents rdDE As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents rdFOSSR As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Private WithEvents rdPSO As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents rdGA As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Private WithEvents rdFOPWRMSE As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Private WithEvents rdFOSAR As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Private WithEvents rdFOPEPF As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Private WithEvents rdFOPEV As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Private WithEvents cboIntervalo As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Private WithEvents botGrafMulti As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
