<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInicio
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInicio))
        Me.xptGeral = New SteepValley.Windows.Forms.ThemedControls.XPTaskBoxSpecial()
        Me.botCancela = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.lblHoraIni = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblDiaIni = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblMesIni = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtDia = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.txtHora = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.txtAno = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.txtMes = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.botOk = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.lblAnoIni = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.xptGeral.SuspendLayout()
        Me.SuspendLayout()
        '
        'xptGeral
        '
        resources.ApplyResources(Me.xptGeral, "xptGeral")
        Me.xptGeral.BackColor = System.Drawing.Color.Transparent
        Me.xptGeral.Controls.Add(Me.botCancela)
        Me.xptGeral.Controls.Add(Me.lblHoraIni)
        Me.xptGeral.Controls.Add(Me.lblDiaIni)
        Me.xptGeral.Controls.Add(Me.lblMesIni)
        Me.xptGeral.Controls.Add(Me.txtDia)
        Me.xptGeral.Controls.Add(Me.txtHora)
        Me.xptGeral.Controls.Add(Me.txtAno)
        Me.xptGeral.Controls.Add(Me.txtMes)
        Me.xptGeral.Controls.Add(Me.botOk)
        Me.xptGeral.Controls.Add(Me.lblAnoIni)
        Me.xptGeral.Name = "xptGeral"
        Me.xptGeral.ThemeFormat.BodyColor = System.Drawing.Color.FromArgb(CType(CType(239,Byte),Integer), CType(CType(243,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.xptGeral.ThemeFormat.BodyFont = New System.Drawing.Font("Tahoma", 8!)
        Me.xptGeral.ThemeFormat.BodyTextColor = System.Drawing.Color.FromArgb(CType(CType(33,Byte),Integer), CType(CType(93,Byte),Integer), CType(CType(198,Byte),Integer))
        Me.xptGeral.ThemeFormat.BorderColor = System.Drawing.Color.White
        Me.xptGeral.ThemeFormat.ChevronDown = CType(resources.GetObject("resource.ChevronDown"),System.Drawing.Bitmap)
        Me.xptGeral.ThemeFormat.ChevronDownHighlight = CType(resources.GetObject("resource.ChevronDownHighlight"),System.Drawing.Bitmap)
        Me.xptGeral.ThemeFormat.ChevronUp = CType(resources.GetObject("resource.ChevronUp"),System.Drawing.Bitmap)
        Me.xptGeral.ThemeFormat.ChevronUpHighlight = CType(resources.GetObject("resource.ChevronUpHighlight"),System.Drawing.Bitmap)
        Me.xptGeral.ThemeFormat.HeaderFont = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Bold)
        Me.xptGeral.ThemeFormat.HeaderTextColor = System.Drawing.Color.White
        Me.xptGeral.ThemeFormat.HeaderTextHighlightColor = System.Drawing.Color.FromArgb(CType(CType(66,Byte),Integer), CType(CType(142,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.xptGeral.ThemeFormat.LeftHeaderColor = System.Drawing.Color.FromArgb(CType(CType(1,Byte),Integer), CType(CType(72,Byte),Integer), CType(CType(178,Byte),Integer))
        Me.xptGeral.ThemeFormat.RightHeaderColor = System.Drawing.Color.FromArgb(CType(CType(40,Byte),Integer), CType(CType(91,Byte),Integer), CType(CType(197,Byte),Integer))
        '
        'botCancela
        '
        resources.ApplyResources(Me.botCancela, "botCancela")
        Me.botCancela.Name = "botCancela"
        Me.botCancela.Tag = ""
        Me.botCancela.Values.ExtraText = resources.GetString("botCancela.Values.ExtraText")
        Me.botCancela.Values.Image = My.Resources.Resources.Close
        Me.botCancela.Values.ImageTransparentColor = CType(resources.GetObject("botCancela.Values.ImageTransparentColor"),System.Drawing.Color)
        Me.botCancela.Values.Text = resources.GetString("botCancela.Values.Text")
        '
        'lblHoraIni
        '
        resources.ApplyResources(Me.lblHoraIni, "lblHoraIni")
        Me.lblHoraIni.Name = "lblHoraIni"
        Me.lblHoraIni.Values.ExtraText = resources.GetString("lblHoraIni.Values.ExtraText")
        Me.lblHoraIni.Values.ImageTransparentColor = CType(resources.GetObject("lblHoraIni.Values.ImageTransparentColor"),System.Drawing.Color)
        Me.lblHoraIni.Values.Text = resources.GetString("lblHoraIni.Values.Text")
        '
        'lblDiaIni
        '
        resources.ApplyResources(Me.lblDiaIni, "lblDiaIni")
        Me.lblDiaIni.Name = "lblDiaIni"
        Me.lblDiaIni.Values.ExtraText = resources.GetString("lblDiaIni.Values.ExtraText")
        Me.lblDiaIni.Values.ImageTransparentColor = CType(resources.GetObject("lblDiaIni.Values.ImageTransparentColor"),System.Drawing.Color)
        Me.lblDiaIni.Values.Text = resources.GetString("lblDiaIni.Values.Text")
        '
        'lblMesIni
        '
        resources.ApplyResources(Me.lblMesIni, "lblMesIni")
        Me.lblMesIni.Name = "lblMesIni"
        Me.lblMesIni.Values.ExtraText = resources.GetString("lblMesIni.Values.ExtraText")
        Me.lblMesIni.Values.ImageTransparentColor = CType(resources.GetObject("lblMesIni.Values.ImageTransparentColor"),System.Drawing.Color)
        Me.lblMesIni.Values.Text = resources.GetString("lblMesIni.Values.Text")
        '
        'txtDia
        '
        resources.ApplyResources(Me.txtDia, "txtDia")
        Me.txtDia.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.txtDia.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtDia.Name = "txtDia"
        Me.txtDia.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txtHora
        '
        resources.ApplyResources(Me.txtHora, "txtHora")
        Me.txtHora.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.txtHora.Name = "txtHora"
        '
        'txtAno
        '
        resources.ApplyResources(Me.txtAno, "txtAno")
        Me.txtAno.Maximum = New Decimal(New Integer() {2050, 0, 0, 0})
        Me.txtAno.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtAno.Name = "txtAno"
        Me.txtAno.Value = New Decimal(New Integer() {2009, 0, 0, 0})
        '
        'txtMes
        '
        resources.ApplyResources(Me.txtMes, "txtMes")
        Me.txtMes.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtMes.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtMes.Name = "txtMes"
        Me.txtMes.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'botOk
        '
        resources.ApplyResources(Me.botOk, "botOk")
        Me.botOk.Name = "botOk"
        Me.botOk.Tag = ""
        Me.botOk.Values.ExtraText = resources.GetString("botOk.Values.ExtraText")
        Me.botOk.Values.Image = My.Resources.Resources.Ok
        Me.botOk.Values.ImageTransparentColor = CType(resources.GetObject("botOk.Values.ImageTransparentColor"),System.Drawing.Color)
        Me.botOk.Values.Text = resources.GetString("botOk.Values.Text")
        '
        'lblAnoIni
        '
        resources.ApplyResources(Me.lblAnoIni, "lblAnoIni")
        Me.lblAnoIni.Name = "lblAnoIni"
        Me.lblAnoIni.Values.ExtraText = resources.GetString("lblAnoIni.Values.ExtraText")
        Me.lblAnoIni.Values.ImageTransparentColor = CType(resources.GetObject("lblAnoIni.Values.ImageTransparentColor"),System.Drawing.Color)
        Me.lblAnoIni.Values.Text = resources.GetString("lblAnoIni.Values.Text")
        '
        'frmInicio
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.xptGeral)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "frmInicio"
        Me.ShowInTaskbar = false
        Me.xptGeral.ResumeLayout(false)
        Me.xptGeral.PerformLayout
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents xptGeral As SteepValley.Windows.Forms.ThemedControls.XPTaskBoxSpecial
    Friend WithEvents txtAno As ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
    Friend WithEvents txtMes As ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
    Friend WithEvents botOk As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents lblAnoIni As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtDia As ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
    Friend WithEvents txtHora As ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
    Friend WithEvents lblMesIni As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblHoraIni As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblDiaIni As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents botCancela As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
