<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDadosPrecipitacao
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDadosPrecipitacao))
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
        Dim NumberCellType1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Me.xptPrecipitacao = New SteepValley.Windows.Forms.ThemedControls.XPTaskBoxSpecial
        Me.gridPrecipitacao = New FarPoint.Win.Spread.FpSpread
        Me.gridPrecipitacao_Prec = New FarPoint.Win.Spread.SheetView
        Me.gridPrecipitacao_Coefs = New FarPoint.Win.Spread.SheetView
        Me.botCancel = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.botOk = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.lblNumeroPostos = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtNumberGages = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
        Me.xptDataIni = New SteepValley.Windows.Forms.ThemedControls.XPTaskBoxSpecial
        Me.botAlteraNumPostos = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.xptPrecipitacao.SuspendLayout()
        CType(Me.gridPrecipitacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridPrecipitacao_Prec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridPrecipitacao_Coefs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xptDataIni.SuspendLayout()
        Me.SuspendLayout()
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
        Me.xptPrecipitacao.ThemeFormat.ChevronDown = CType(resources.GetObject("resource.ChevronDown"), System.Drawing.Bitmap)
        Me.xptPrecipitacao.ThemeFormat.ChevronDownHighlight = CType(resources.GetObject("resource.ChevronDownHighlight"), System.Drawing.Bitmap)
        Me.xptPrecipitacao.ThemeFormat.ChevronUp = CType(resources.GetObject("resource.ChevronUp"), System.Drawing.Bitmap)
        Me.xptPrecipitacao.ThemeFormat.ChevronUpHighlight = CType(resources.GetObject("resource.ChevronUpHighlight"), System.Drawing.Bitmap)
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
        Me.gridPrecipitacao.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.gridPrecipitacao_Prec, Me.gridPrecipitacao_Coefs})
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.gridPrecipitacao.TextTipAppearance = TipAppearance1
        '
        'gridPrecipitacao_Prec
        '
        Me.gridPrecipitacao_Prec.Reset()
        Me.gridPrecipitacao_Prec.SheetName = "Coeficients"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.gridPrecipitacao_Prec.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.gridPrecipitacao_Prec.ColumnCount = 2
        Me.gridPrecipitacao_Prec.RowCount = 2
        Me.gridPrecipitacao_Prec.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Colorful4
        Me.gridPrecipitacao_Prec.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridPrecipitacao_Prec.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridPrecipitacao_Prec.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridPrecipitacao_Prec.ColumnHeader.DefaultStyle.Locked = False
        Me.gridPrecipitacao_Prec.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.gridPrecipitacao_Prec.DefaultStyle.BackColor = System.Drawing.Color.White
        Me.gridPrecipitacao_Prec.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridPrecipitacao_Prec.DefaultStyle.Locked = False
        Me.gridPrecipitacao_Prec.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridPrecipitacao_Prec.RowHeader.DefaultStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridPrecipitacao_Prec.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridPrecipitacao_Prec.RowHeader.DefaultStyle.Locked = False
        Me.gridPrecipitacao_Prec.RowHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.gridPrecipitacao_Prec.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridPrecipitacao_Prec.SheetCornerStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridPrecipitacao_Prec.SheetCornerStyle.Locked = False
        Me.gridPrecipitacao_Prec.SheetCornerStyle.Parent = "HeaderDefault"
        Me.gridPrecipitacao_Prec.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'gridPrecipitacao_Coefs
        '
        Me.gridPrecipitacao_Coefs.Reset()
        Me.gridPrecipitacao_Coefs.SheetName = "Precipitation"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.gridPrecipitacao_Coefs.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.gridPrecipitacao_Coefs.ColumnCount = 2
        Me.gridPrecipitacao_Coefs.RowCount = 2
        Me.gridPrecipitacao_Coefs.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Colorful4
        Me.gridPrecipitacao_Coefs.ColumnHeader.Cells.Get(0, 0).Value = "{per}"
        Me.gridPrecipitacao_Coefs.ColumnHeader.Cells.Get(0, 1).Value = "Prec (mm)"
        Me.gridPrecipitacao_Coefs.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridPrecipitacao_Coefs.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridPrecipitacao_Coefs.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridPrecipitacao_Coefs.ColumnHeader.DefaultStyle.Locked = False
        Me.gridPrecipitacao_Coefs.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.gridPrecipitacao_Coefs.Columns.Get(0).Label = "{per}"
        Me.gridPrecipitacao_Coefs.Columns.Get(0).Width = 70.0!
        NumberCellType1.DecimalPlaces = 2
        Me.gridPrecipitacao_Coefs.Columns.Get(1).CellType = NumberCellType1
        Me.gridPrecipitacao_Coefs.Columns.Get(1).Label = "Prec (mm)"
        Me.gridPrecipitacao_Coefs.Columns.Get(1).Width = 106.0!
        Me.gridPrecipitacao_Coefs.DataAutoCellTypes = False
        Me.gridPrecipitacao_Coefs.DataAutoHeadings = False
        Me.gridPrecipitacao_Coefs.DataAutoSizeColumns = False
        Me.gridPrecipitacao_Coefs.DefaultStyle.BackColor = System.Drawing.Color.White
        Me.gridPrecipitacao_Coefs.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridPrecipitacao_Coefs.DefaultStyle.Locked = False
        Me.gridPrecipitacao_Coefs.RowHeader.Columns.Default.Resizable = False
        Me.gridPrecipitacao_Coefs.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridPrecipitacao_Coefs.RowHeader.DefaultStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridPrecipitacao_Coefs.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridPrecipitacao_Coefs.RowHeader.DefaultStyle.Locked = False
        Me.gridPrecipitacao_Coefs.RowHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.gridPrecipitacao_Coefs.RowHeader.Visible = False
        Me.gridPrecipitacao_Coefs.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridPrecipitacao_Coefs.SheetCornerStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridPrecipitacao_Coefs.SheetCornerStyle.Locked = False
        Me.gridPrecipitacao_Coefs.SheetCornerStyle.Parent = "HeaderDefault"
        Me.gridPrecipitacao_Coefs.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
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
        'lblNumeroPostos
        '
        resources.ApplyResources(Me.lblNumeroPostos, "lblNumeroPostos")
        Me.lblNumeroPostos.Name = "lblNumeroPostos"
        Me.lblNumeroPostos.Values.ExtraText = resources.GetString("lblNumeroPostos.Values.ExtraText")
        Me.lblNumeroPostos.Values.ImageTransparentColor = CType(resources.GetObject("lblNumeroPostos.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.lblNumeroPostos.Values.Text = resources.GetString("lblNumeroPostos.Values.Text")
        '
        'txtNumberGages
        '
        resources.ApplyResources(Me.txtNumberGages, "txtNumberGages")
        Me.txtNumberGages.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.txtNumberGages.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtNumberGages.Name = "txtNumberGages"
        Me.txtNumberGages.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'xptDataIni
        '
        resources.ApplyResources(Me.xptDataIni, "xptDataIni")
        Me.xptDataIni.BackColor = System.Drawing.Color.Transparent
        Me.xptDataIni.Controls.Add(Me.botAlteraNumPostos)
        Me.xptDataIni.Controls.Add(Me.txtNumberGages)
        Me.xptDataIni.Controls.Add(Me.lblNumeroPostos)
        Me.xptDataIni.Name = "xptDataIni"
        Me.xptDataIni.ThemeFormat.BodyColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xptDataIni.ThemeFormat.BodyFont = New System.Drawing.Font("Tahoma", 8.0!)
        Me.xptDataIni.ThemeFormat.BodyTextColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.xptDataIni.ThemeFormat.BorderColor = System.Drawing.Color.White
        Me.xptDataIni.ThemeFormat.ChevronDown = CType(resources.GetObject("resource.ChevronDown1"), System.Drawing.Bitmap)
        Me.xptDataIni.ThemeFormat.ChevronDownHighlight = CType(resources.GetObject("resource.ChevronDownHighlight1"), System.Drawing.Bitmap)
        Me.xptDataIni.ThemeFormat.ChevronUp = CType(resources.GetObject("resource.ChevronUp1"), System.Drawing.Bitmap)
        Me.xptDataIni.ThemeFormat.ChevronUpHighlight = CType(resources.GetObject("resource.ChevronUpHighlight1"), System.Drawing.Bitmap)
        Me.xptDataIni.ThemeFormat.HeaderFont = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.xptDataIni.ThemeFormat.HeaderTextColor = System.Drawing.Color.White
        Me.xptDataIni.ThemeFormat.HeaderTextHighlightColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xptDataIni.ThemeFormat.LeftHeaderColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.xptDataIni.ThemeFormat.RightHeaderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(197, Byte), Integer))
        '
        'botAlteraNumPostos
        '
        resources.ApplyResources(Me.botAlteraNumPostos, "botAlteraNumPostos")
        Me.botAlteraNumPostos.Name = "botAlteraNumPostos"
        Me.botAlteraNumPostos.Values.ExtraText = resources.GetString("botAlteraNumPostos.Values.ExtraText")
        Me.botAlteraNumPostos.Values.ImageTransparentColor = CType(resources.GetObject("botAlteraNumPostos.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.botAlteraNumPostos.Values.Text = resources.GetString("botAlteraNumPostos.Values.Text")
        '
        'frmDadosPrecipitacao
        '
        Me.AcceptButton = Me.botOk
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.botCancel
        Me.Controls.Add(Me.botOk)
        Me.Controls.Add(Me.botCancel)
        Me.Controls.Add(Me.xptDataIni)
        Me.Controls.Add(Me.xptPrecipitacao)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmDadosPrecipitacao"
        Me.ShowInTaskbar = False
        Me.xptPrecipitacao.ResumeLayout(False)
        CType(Me.gridPrecipitacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridPrecipitacao_Prec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridPrecipitacao_Coefs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xptDataIni.ResumeLayout(False)
        Me.xptDataIni.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents xptPrecipitacao As SteepValley.Windows.Forms.ThemedControls.XPTaskBoxSpecial
    Friend WithEvents botCancel As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents botOk As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents gridPrecipitacao As FarPoint.Win.Spread.FpSpread
    Friend WithEvents gridPrecipitacao_Coefs As FarPoint.Win.Spread.SheetView
    Friend WithEvents lblNumeroPostos As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtNumberGages As ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
    Friend WithEvents xptDataIni As SteepValley.Windows.Forms.ThemedControls.XPTaskBoxSpecial
    Friend WithEvents botAlteraNumPostos As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents gridPrecipitacao_Prec As FarPoint.Win.Spread.SheetView
End Class
