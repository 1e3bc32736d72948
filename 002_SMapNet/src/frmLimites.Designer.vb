<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLimites
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLimites))
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim NumberCellType1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Me.xptLimites = New SteepValley.Windows.Forms.ThemedControls.XPTaskBoxSpecial()
        Me.gridLimites = New FarPoint.Win.Spread.FpSpread()
        Me.gridLimites_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.botCancel = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.botOk = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.xptLimites.SuspendLayout()
        CType(Me.gridLimites, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridLimites_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'xptLimites
        '
        Me.xptLimites.BackColor = System.Drawing.Color.Transparent
        Me.xptLimites.Controls.Add(Me.gridLimites)
        resources.ApplyResources(Me.xptLimites, "xptLimites")
        Me.xptLimites.Name = "xptLimites"
        Me.xptLimites.ThemeFormat.BodyColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xptLimites.ThemeFormat.BodyFont = New System.Drawing.Font("Tahoma", 8.0!)
        Me.xptLimites.ThemeFormat.BodyTextColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.xptLimites.ThemeFormat.BorderColor = System.Drawing.Color.White
        Me.xptLimites.ThemeFormat.ChevronDown = CType(resources.GetObject("resource.ChevronDown"), System.Drawing.Bitmap)
        Me.xptLimites.ThemeFormat.ChevronDownHighlight = CType(resources.GetObject("resource.ChevronDownHighlight"), System.Drawing.Bitmap)
        Me.xptLimites.ThemeFormat.ChevronUp = CType(resources.GetObject("resource.ChevronUp"), System.Drawing.Bitmap)
        Me.xptLimites.ThemeFormat.ChevronUpHighlight = CType(resources.GetObject("resource.ChevronUpHighlight"), System.Drawing.Bitmap)
        Me.xptLimites.ThemeFormat.HeaderFont = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.xptLimites.ThemeFormat.HeaderTextColor = System.Drawing.Color.White
        Me.xptLimites.ThemeFormat.HeaderTextHighlightColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xptLimites.ThemeFormat.LeftHeaderColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.xptLimites.ThemeFormat.RightHeaderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(197, Byte), Integer))
        '
        'gridLimites
        '
        resources.ApplyResources(Me.gridLimites, "gridLimites")
        Me.gridLimites.AllowUserZoom = False
        Me.gridLimites.BackColor = System.Drawing.Color.Transparent
        Me.gridLimites.EditModeReplace = True
        Me.gridLimites.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.gridLimites.Name = "gridLimites"
        Me.gridLimites.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.gridLimites_Sheet1})
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.gridLimites.TextTipAppearance = TipAppearance1
        Me.gridLimites.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'gridLimites_Sheet1
        '
        Me.gridLimites_Sheet1.Reset()
        Me.gridLimites_Sheet1.SheetName = "Sheet1"
        '  Instruct Spread to set the ReferenceStyle property to R1C1 when saving data
        '  sheet to an XML file.  R1C1 reference style is required for unbound mode.
        Me.gridLimites_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.gridLimites_Sheet1.ColumnCount = 3
        Me.gridLimites_Sheet1.RowCount = 7
        Me.gridLimites_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Colorful4
        Me.gridLimites_Sheet1.Cells.Get(0, 0).Value = "Saturação (mm)"
        Me.gridLimites_Sheet1.Cells.Get(1, 0).Value = "PES"
        Me.gridLimites_Sheet1.Cells.Get(2, 0).Value = "CRec"
        Me.gridLimites_Sheet1.Cells.Get(3, 0).Value = "ECoef"
        Me.gridLimites_Sheet1.Cells.Get(4, 0).Value = "Kkt"
        Me.gridLimites_Sheet1.Cells.Get(5, 0).Value = "K2t"
        Me.gridLimites_Sheet1.Cells.Get(6, 0).Value = "TC (horas)"
        Me.gridLimites_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Variável"
        Me.gridLimites_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Minimo"
        Me.gridLimites_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "Maximo"
        Me.gridLimites_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridLimites_Sheet1.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridLimites_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridLimites_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.gridLimites_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.gridLimites_Sheet1.Columns.Get(0).Label = "Variável"
        Me.gridLimites_Sheet1.Columns.Get(0).Locked = True
        Me.gridLimites_Sheet1.Columns.Get(0).Width = 89.0!
        Me.gridLimites_Sheet1.Columns.Get(1).Label = "Minimo"
        Me.gridLimites_Sheet1.Columns.Get(1).Width = 83.0!
        NumberCellType1.DecimalPlaces = 2
        Me.gridLimites_Sheet1.Columns.Get(2).CellType = NumberCellType1
        Me.gridLimites_Sheet1.Columns.Get(2).Label = "Maximo"
        Me.gridLimites_Sheet1.Columns.Get(2).Width = 91.0!
        Me.gridLimites_Sheet1.DataAutoCellTypes = False
        Me.gridLimites_Sheet1.DataAutoHeadings = False
        Me.gridLimites_Sheet1.DataAutoSizeColumns = False
        Me.gridLimites_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.White
        Me.gridLimites_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridLimites_Sheet1.DefaultStyle.Locked = False
        Me.gridLimites_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.gridLimites_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridLimites_Sheet1.RowHeader.DefaultStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridLimites_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridLimites_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.gridLimites_Sheet1.RowHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.gridLimites_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gridLimites_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridLimites_Sheet1.SheetCornerStyle.Locked = False
        Me.gridLimites_Sheet1.SheetCornerStyle.Parent = "HeaderDefault"
        Me.gridLimites_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'botCancel
        '
        Me.botCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.botCancel, "botCancel")
        Me.botCancel.Name = "botCancel"
        Me.botCancel.Values.Image = My.Resources.Resources.Close
        Me.botCancel.Values.Text = resources.GetString("botCancel.Values.Text")
        '
        'botOk
        '
        resources.ApplyResources(Me.botOk, "botOk")
        Me.botOk.Name = "botOk"
        Me.botOk.Values.Image = My.Resources.Resources.Ok
        Me.botOk.Values.Text = resources.GetString("botOk.Values.Text")
        '
        'frmLimites
        '
        Me.AcceptButton = Me.botOk
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.botCancel
        Me.ControlBox = False
        Me.Controls.Add(Me.botOk)
        Me.Controls.Add(Me.botCancel)
        Me.Controls.Add(Me.xptLimites)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmLimites"
        Me.ShowInTaskbar = False
        Me.xptLimites.ResumeLayout(False)
        CType(Me.gridLimites, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridLimites_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents xptLimites As SteepValley.Windows.Forms.ThemedControls.XPTaskBoxSpecial
    Friend WithEvents gridLimites As FarPoint.Win.Spread.FpSpread
    Friend WithEvents gridLimites_Sheet1 As FarPoint.Win.Spread.SheetView
    Private WithEvents botCancel As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents botOk As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
