<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfig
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
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfig))
        Me.botCancel = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.botOk = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.xptParametros = New SteepValley.Windows.Forms.ThemedControls.XPTaskBoxSpecial()
        Me.cboConvDE = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.cboEstrategiaDE = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.chkFlagAutoNP = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblEstrategia = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblMagGenDE = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblTamPopDE = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblF = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtMaxGenDE = New SteepValley.Windows.Forms.XPTextBox()
        Me.txtPopSizeDE = New SteepValley.Windows.Forms.XPTextBox()
        Me.txtCR = New SteepValley.Windows.Forms.XPTextBox()
        Me.txtF = New SteepValley.Windows.Forms.XPTextBox()
        Me.errValidator = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.xptGA = New SteepValley.Windows.Forms.ThemedControls.XPTaskBoxSpecial()
        Me.cboConvAG = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.chkFlagAutoPopSizeGA = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblMaxGenGA = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblTamPopGA = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblProbMutacao = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblProbCrossOver = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtMaxGenGA = New SteepValley.Windows.Forms.XPTextBox()
        Me.txtPopSizeGA = New SteepValley.Windows.Forms.XPTextBox()
        Me.txtMutacaoGA = New SteepValley.Windows.Forms.XPTextBox()
        Me.txtSelecaoGA = New SteepValley.Windows.Forms.XPTextBox()
        Me.xptPSO = New SteepValley.Windows.Forms.ThemedControls.XPTaskBoxSpecial()
        Me.cboConvPSO = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.chkFlagAutoPopSizePSO = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblCR2Pso = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtW = New SteepValley.Windows.Forms.XPTextBox()
        Me.lblMaxGenPSO = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblTamPopPSO = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblCR1Pso = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblFPso = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtMaxGenPSO = New SteepValley.Windows.Forms.XPTextBox()
        Me.txtPopSizePSO = New SteepValley.Windows.Forms.XPTextBox()
        Me.txtC2PSO = New SteepValley.Windows.Forms.XPTextBox()
        Me.txtC1PSO = New SteepValley.Windows.Forms.XPTextBox()
        Me.xptParametros.SuspendLayout()
        CType(Me.cboConvDE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEstrategiaDE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.errValidator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xptGA.SuspendLayout()
        CType(Me.cboConvAG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xptPSO.SuspendLayout()
        CType(Me.cboConvPSO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        'xptParametros
        '
        Me.xptParametros.BackColor = System.Drawing.Color.Transparent
        Me.xptParametros.Controls.Add(Me.cboConvDE)
        Me.xptParametros.Controls.Add(Me.cboEstrategiaDE)
        Me.xptParametros.Controls.Add(Me.chkFlagAutoNP)
        Me.xptParametros.Controls.Add(Me.KryptonLabel3)
        Me.xptParametros.Controls.Add(Me.lblEstrategia)
        Me.xptParametros.Controls.Add(Me.lblMagGenDE)
        Me.xptParametros.Controls.Add(Me.lblTamPopDE)
        Me.xptParametros.Controls.Add(Me.KryptonLabel1)
        Me.xptParametros.Controls.Add(Me.lblF)
        Me.xptParametros.Controls.Add(Me.txtMaxGenDE)
        Me.xptParametros.Controls.Add(Me.txtPopSizeDE)
        Me.xptParametros.Controls.Add(Me.txtCR)
        Me.xptParametros.Controls.Add(Me.txtF)
        resources.ApplyResources(Me.xptParametros, "xptParametros")
        Me.xptParametros.Name = "xptParametros"
        Me.xptParametros.ThemeFormat.BodyColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xptParametros.ThemeFormat.BodyFont = New System.Drawing.Font("Tahoma", 8.0!)
        Me.xptParametros.ThemeFormat.BodyTextColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.xptParametros.ThemeFormat.BorderColor = System.Drawing.Color.White
        Me.xptParametros.ThemeFormat.ChevronDown = CType(resources.GetObject("resource.ChevronDown"), System.Drawing.Bitmap)
        Me.xptParametros.ThemeFormat.ChevronDownHighlight = CType(resources.GetObject("resource.ChevronDownHighlight"), System.Drawing.Bitmap)
        Me.xptParametros.ThemeFormat.ChevronUp = CType(resources.GetObject("resource.ChevronUp"), System.Drawing.Bitmap)
        Me.xptParametros.ThemeFormat.ChevronUpHighlight = CType(resources.GetObject("resource.ChevronUpHighlight"), System.Drawing.Bitmap)
        Me.xptParametros.ThemeFormat.HeaderFont = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.xptParametros.ThemeFormat.HeaderTextColor = System.Drawing.Color.White
        Me.xptParametros.ThemeFormat.HeaderTextHighlightColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xptParametros.ThemeFormat.LeftHeaderColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.xptParametros.ThemeFormat.RightHeaderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(197, Byte), Integer))
        '
        'cboConvDE
        '
        Me.cboConvDE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboConvDE.DropDownWidth = 92
        Me.cboConvDE.Items.AddRange(New Object() {resources.GetString("cboConvDE.Items")})
        resources.ApplyResources(Me.cboConvDE, "cboConvDE")
        Me.cboConvDE.Name = "cboConvDE"
        '
        'cboEstrategiaDE
        '
        Me.cboEstrategiaDE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEstrategiaDE.DropDownWidth = 92
        Me.cboEstrategiaDE.Items.AddRange(New Object() {resources.GetString("cboEstrategiaDE.Items"), resources.GetString("cboEstrategiaDE.Items1"), resources.GetString("cboEstrategiaDE.Items2"), resources.GetString("cboEstrategiaDE.Items3"), resources.GetString("cboEstrategiaDE.Items4"), resources.GetString("cboEstrategiaDE.Items5"), resources.GetString("cboEstrategiaDE.Items6"), resources.GetString("cboEstrategiaDE.Items7"), resources.GetString("cboEstrategiaDE.Items8"), resources.GetString("cboEstrategiaDE.Items9")})
        resources.ApplyResources(Me.cboEstrategiaDE, "cboEstrategiaDE")
        Me.cboEstrategiaDE.Name = "cboEstrategiaDE"
        '
        'chkFlagAutoNP
        '
        Me.chkFlagAutoNP.Checked = True
        Me.chkFlagAutoNP.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFlagAutoNP.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        resources.ApplyResources(Me.chkFlagAutoNP, "chkFlagAutoNP")
        Me.chkFlagAutoNP.Name = "chkFlagAutoNP"
        Me.chkFlagAutoNP.Values.Text = resources.GetString("chkFlagAutoNP.Values.Text")
        '
        'KryptonLabel3
        '
        resources.ApplyResources(Me.KryptonLabel3, "KryptonLabel3")
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Values.Text = resources.GetString("KryptonLabel3.Values.Text")
        '
        'lblEstrategia
        '
        resources.ApplyResources(Me.lblEstrategia, "lblEstrategia")
        Me.lblEstrategia.Name = "lblEstrategia"
        Me.lblEstrategia.Values.Text = resources.GetString("lblEstrategia.Values.Text")
        '
        'lblMagGenDE
        '
        resources.ApplyResources(Me.lblMagGenDE, "lblMagGenDE")
        Me.lblMagGenDE.Name = "lblMagGenDE"
        Me.lblMagGenDE.Values.Text = resources.GetString("lblMagGenDE.Values.Text")
        '
        'lblTamPopDE
        '
        resources.ApplyResources(Me.lblTamPopDE, "lblTamPopDE")
        Me.lblTamPopDE.Name = "lblTamPopDE"
        Me.lblTamPopDE.Values.Text = resources.GetString("lblTamPopDE.Values.Text")
        '
        'KryptonLabel1
        '
        resources.ApplyResources(Me.KryptonLabel1, "KryptonLabel1")
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Values.Text = resources.GetString("KryptonLabel1.Values.Text")
        '
        'lblF
        '
        resources.ApplyResources(Me.lblF, "lblF")
        Me.lblF.Name = "lblF"
        Me.lblF.Values.Text = resources.GetString("lblF.Values.Text")
        '
        'txtMaxGenDE
        '
        resources.ApplyResources(Me.txtMaxGenDE, "txtMaxGenDE")
        Me.txtMaxGenDE.Name = "txtMaxGenDE"
        '
        'txtPopSizeDE
        '
        resources.ApplyResources(Me.txtPopSizeDE, "txtPopSizeDE")
        Me.txtPopSizeDE.Name = "txtPopSizeDE"
        '
        'txtCR
        '
        resources.ApplyResources(Me.txtCR, "txtCR")
        Me.txtCR.Name = "txtCR"
        '
        'txtF
        '
        Me.txtF.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        resources.ApplyResources(Me.txtF, "txtF")
        Me.txtF.Name = "txtF"
        '
        'errValidator
        '
        Me.errValidator.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.errValidator.ContainerControl = Me
        '
        'xptGA
        '
        Me.xptGA.BackColor = System.Drawing.Color.Transparent
        Me.xptGA.Controls.Add(Me.cboConvAG)
        Me.xptGA.Controls.Add(Me.chkFlagAutoPopSizeGA)
        Me.xptGA.Controls.Add(Me.KryptonLabel2)
        Me.xptGA.Controls.Add(Me.lblMaxGenGA)
        Me.xptGA.Controls.Add(Me.lblTamPopGA)
        Me.xptGA.Controls.Add(Me.lblProbMutacao)
        Me.xptGA.Controls.Add(Me.lblProbCrossOver)
        Me.xptGA.Controls.Add(Me.txtMaxGenGA)
        Me.xptGA.Controls.Add(Me.txtPopSizeGA)
        Me.xptGA.Controls.Add(Me.txtMutacaoGA)
        Me.xptGA.Controls.Add(Me.txtSelecaoGA)
        resources.ApplyResources(Me.xptGA, "xptGA")
        Me.xptGA.Name = "xptGA"
        Me.xptGA.ThemeFormat.BodyColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xptGA.ThemeFormat.BodyFont = New System.Drawing.Font("Tahoma", 8.0!)
        Me.xptGA.ThemeFormat.BodyTextColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.xptGA.ThemeFormat.BorderColor = System.Drawing.Color.White
        Me.xptGA.ThemeFormat.ChevronDown = CType(resources.GetObject("resource.ChevronDown2"), System.Drawing.Bitmap)
        Me.xptGA.ThemeFormat.ChevronDownHighlight = CType(resources.GetObject("resource.ChevronDownHighlight2"), System.Drawing.Bitmap)
        Me.xptGA.ThemeFormat.ChevronUp = CType(resources.GetObject("resource.ChevronUp2"), System.Drawing.Bitmap)
        Me.xptGA.ThemeFormat.ChevronUpHighlight = CType(resources.GetObject("resource.ChevronUpHighlight2"), System.Drawing.Bitmap)
        Me.xptGA.ThemeFormat.HeaderFont = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.xptGA.ThemeFormat.HeaderTextColor = System.Drawing.Color.White
        Me.xptGA.ThemeFormat.HeaderTextHighlightColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xptGA.ThemeFormat.LeftHeaderColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.xptGA.ThemeFormat.RightHeaderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(197, Byte), Integer))
        '
        'cboConvAG
        '
        Me.cboConvAG.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboConvAG.DropDownWidth = 92
        Me.cboConvAG.Items.AddRange(New Object() {resources.GetString("cboConvAG.Items")})
        resources.ApplyResources(Me.cboConvAG, "cboConvAG")
        Me.cboConvAG.Name = "cboConvAG"
        '
        'chkFlagAutoPopSizeGA
        '
        Me.chkFlagAutoPopSizeGA.Checked = True
        Me.chkFlagAutoPopSizeGA.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFlagAutoPopSizeGA.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        resources.ApplyResources(Me.chkFlagAutoPopSizeGA, "chkFlagAutoPopSizeGA")
        Me.chkFlagAutoPopSizeGA.Name = "chkFlagAutoPopSizeGA"
        Me.chkFlagAutoPopSizeGA.Values.Text = resources.GetString("chkFlagAutoPopSizeGA.Values.Text")
        '
        'KryptonLabel2
        '
        resources.ApplyResources(Me.KryptonLabel2, "KryptonLabel2")
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Values.Text = resources.GetString("KryptonLabel2.Values.Text")
        '
        'lblMaxGenGA
        '
        resources.ApplyResources(Me.lblMaxGenGA, "lblMaxGenGA")
        Me.lblMaxGenGA.Name = "lblMaxGenGA"
        Me.lblMaxGenGA.Values.Text = resources.GetString("lblMaxGenGA.Values.Text")
        '
        'lblTamPopGA
        '
        resources.ApplyResources(Me.lblTamPopGA, "lblTamPopGA")
        Me.lblTamPopGA.Name = "lblTamPopGA"
        Me.lblTamPopGA.Values.Text = resources.GetString("lblTamPopGA.Values.Text")
        '
        'lblProbMutacao
        '
        resources.ApplyResources(Me.lblProbMutacao, "lblProbMutacao")
        Me.lblProbMutacao.Name = "lblProbMutacao"
        Me.lblProbMutacao.Values.Text = resources.GetString("lblProbMutacao.Values.Text")
        '
        'lblProbCrossOver
        '
        resources.ApplyResources(Me.lblProbCrossOver, "lblProbCrossOver")
        Me.lblProbCrossOver.Name = "lblProbCrossOver"
        Me.lblProbCrossOver.Values.Text = resources.GetString("lblProbCrossOver.Values.Text")
        '
        'txtMaxGenGA
        '
        resources.ApplyResources(Me.txtMaxGenGA, "txtMaxGenGA")
        Me.txtMaxGenGA.Name = "txtMaxGenGA"
        '
        'txtPopSizeGA
        '
        resources.ApplyResources(Me.txtPopSizeGA, "txtPopSizeGA")
        Me.txtPopSizeGA.Name = "txtPopSizeGA"
        '
        'txtMutacaoGA
        '
        resources.ApplyResources(Me.txtMutacaoGA, "txtMutacaoGA")
        Me.txtMutacaoGA.Name = "txtMutacaoGA"
        '
        'txtSelecaoGA
        '
        Me.txtSelecaoGA.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        resources.ApplyResources(Me.txtSelecaoGA, "txtSelecaoGA")
        Me.txtSelecaoGA.Name = "txtSelecaoGA"
        '
        'xptPSO
        '
        Me.xptPSO.BackColor = System.Drawing.Color.Transparent
        Me.xptPSO.Controls.Add(Me.cboConvPSO)
        Me.xptPSO.Controls.Add(Me.chkFlagAutoPopSizePSO)
        Me.xptPSO.Controls.Add(Me.KryptonLabel4)
        Me.xptPSO.Controls.Add(Me.lblCR2Pso)
        Me.xptPSO.Controls.Add(Me.txtW)
        Me.xptPSO.Controls.Add(Me.lblMaxGenPSO)
        Me.xptPSO.Controls.Add(Me.lblTamPopPSO)
        Me.xptPSO.Controls.Add(Me.lblCR1Pso)
        Me.xptPSO.Controls.Add(Me.lblFPso)
        Me.xptPSO.Controls.Add(Me.txtMaxGenPSO)
        Me.xptPSO.Controls.Add(Me.txtPopSizePSO)
        Me.xptPSO.Controls.Add(Me.txtC2PSO)
        Me.xptPSO.Controls.Add(Me.txtC1PSO)
        resources.ApplyResources(Me.xptPSO, "xptPSO")
        Me.xptPSO.Name = "xptPSO"
        Me.xptPSO.ThemeFormat.BodyColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xptPSO.ThemeFormat.BodyFont = New System.Drawing.Font("Tahoma", 8.0!)
        Me.xptPSO.ThemeFormat.BodyTextColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.xptPSO.ThemeFormat.BorderColor = System.Drawing.Color.White
        Me.xptPSO.ThemeFormat.ChevronDown = CType(resources.GetObject("resource.ChevronDown1"), System.Drawing.Bitmap)
        Me.xptPSO.ThemeFormat.ChevronDownHighlight = CType(resources.GetObject("resource.ChevronDownHighlight1"), System.Drawing.Bitmap)
        Me.xptPSO.ThemeFormat.ChevronUp = CType(resources.GetObject("resource.ChevronUp1"), System.Drawing.Bitmap)
        Me.xptPSO.ThemeFormat.ChevronUpHighlight = CType(resources.GetObject("resource.ChevronUpHighlight1"), System.Drawing.Bitmap)
        Me.xptPSO.ThemeFormat.HeaderFont = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.xptPSO.ThemeFormat.HeaderTextColor = System.Drawing.Color.White
        Me.xptPSO.ThemeFormat.HeaderTextHighlightColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xptPSO.ThemeFormat.LeftHeaderColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.xptPSO.ThemeFormat.RightHeaderColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(197, Byte), Integer))
        '
        'cboConvPSO
        '
        Me.cboConvPSO.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboConvPSO.DropDownWidth = 92
        Me.cboConvPSO.Items.AddRange(New Object() {resources.GetString("cboConvPSO.Items")})
        resources.ApplyResources(Me.cboConvPSO, "cboConvPSO")
        Me.cboConvPSO.Name = "cboConvPSO"
        '
        'chkFlagAutoPopSizePSO
        '
        Me.chkFlagAutoPopSizePSO.Checked = True
        Me.chkFlagAutoPopSizePSO.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFlagAutoPopSizePSO.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        resources.ApplyResources(Me.chkFlagAutoPopSizePSO, "chkFlagAutoPopSizePSO")
        Me.chkFlagAutoPopSizePSO.Name = "chkFlagAutoPopSizePSO"
        Me.chkFlagAutoPopSizePSO.Values.Text = resources.GetString("chkFlagAutoPopSizePSO.Values.Text")
        '
        'KryptonLabel4
        '
        resources.ApplyResources(Me.KryptonLabel4, "KryptonLabel4")
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.Values.Text = resources.GetString("KryptonLabel4.Values.Text")
        '
        'lblCR2Pso
        '
        resources.ApplyResources(Me.lblCR2Pso, "lblCR2Pso")
        Me.lblCR2Pso.Name = "lblCR2Pso"
        Me.lblCR2Pso.Values.Text = resources.GetString("lblCR2Pso.Values.Text")
        '
        'txtW
        '
        resources.ApplyResources(Me.txtW, "txtW")
        Me.txtW.Name = "txtW"
        '
        'lblMaxGenPSO
        '
        resources.ApplyResources(Me.lblMaxGenPSO, "lblMaxGenPSO")
        Me.lblMaxGenPSO.Name = "lblMaxGenPSO"
        Me.lblMaxGenPSO.Values.Text = resources.GetString("lblMaxGenPSO.Values.Text")
        '
        'lblTamPopPSO
        '
        resources.ApplyResources(Me.lblTamPopPSO, "lblTamPopPSO")
        Me.lblTamPopPSO.Name = "lblTamPopPSO"
        Me.lblTamPopPSO.Values.Text = resources.GetString("lblTamPopPSO.Values.Text")
        '
        'lblCR1Pso
        '
        resources.ApplyResources(Me.lblCR1Pso, "lblCR1Pso")
        Me.lblCR1Pso.Name = "lblCR1Pso"
        Me.lblCR1Pso.Values.Text = resources.GetString("lblCR1Pso.Values.Text")
        '
        'lblFPso
        '
        resources.ApplyResources(Me.lblFPso, "lblFPso")
        Me.lblFPso.Name = "lblFPso"
        Me.lblFPso.Values.Text = resources.GetString("lblFPso.Values.Text")
        '
        'txtMaxGenPSO
        '
        resources.ApplyResources(Me.txtMaxGenPSO, "txtMaxGenPSO")
        Me.txtMaxGenPSO.Name = "txtMaxGenPSO"
        '
        'txtPopSizePSO
        '
        resources.ApplyResources(Me.txtPopSizePSO, "txtPopSizePSO")
        Me.txtPopSizePSO.Name = "txtPopSizePSO"
        '
        'txtC2PSO
        '
        resources.ApplyResources(Me.txtC2PSO, "txtC2PSO")
        Me.txtC2PSO.Name = "txtC2PSO"
        '
        'txtC1PSO
        '
        Me.txtC1PSO.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        resources.ApplyResources(Me.txtC1PSO, "txtC1PSO")
        Me.txtC1PSO.Name = "txtC1PSO"
        '
        'frmConfig
        '
        Me.AcceptButton = Me.botOk
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.botCancel
        Me.Controls.Add(Me.xptPSO)
        Me.Controls.Add(Me.xptGA)
        Me.Controls.Add(Me.xptParametros)
        Me.Controls.Add(Me.botOk)
        Me.Controls.Add(Me.botCancel)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConfig"
        Me.ShowInTaskbar = False
        Me.xptParametros.ResumeLayout(False)
        Me.xptParametros.PerformLayout()
        CType(Me.cboConvDE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEstrategiaDE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.errValidator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xptGA.ResumeLayout(False)
        Me.xptGA.PerformLayout()
        CType(Me.cboConvAG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xptPSO.ResumeLayout(False)
        Me.xptPSO.PerformLayout()
        CType(Me.cboConvPSO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents xptParametros As SteepValley.Windows.Forms.ThemedControls.XPTaskBoxSpecial
    Friend WithEvents txtMaxGenDE As SteepValley.Windows.Forms.XPTextBox
    Friend WithEvents txtPopSizeDE As SteepValley.Windows.Forms.XPTextBox
    Friend WithEvents txtCR As SteepValley.Windows.Forms.XPTextBox
    Friend WithEvents txtF As SteepValley.Windows.Forms.XPTextBox
    Friend WithEvents errValidator As System.Windows.Forms.ErrorProvider
    Friend WithEvents xptPSO As SteepValley.Windows.Forms.ThemedControls.XPTaskBoxSpecial
    Friend WithEvents txtMaxGenPSO As SteepValley.Windows.Forms.XPTextBox
    Friend WithEvents txtPopSizePSO As SteepValley.Windows.Forms.XPTextBox
    Friend WithEvents txtC2PSO As SteepValley.Windows.Forms.XPTextBox
    Friend WithEvents txtC1PSO As SteepValley.Windows.Forms.XPTextBox
    Friend WithEvents xptGA As SteepValley.Windows.Forms.ThemedControls.XPTaskBoxSpecial
    Friend WithEvents txtMaxGenGA As SteepValley.Windows.Forms.XPTextBox
    Friend WithEvents txtPopSizeGA As SteepValley.Windows.Forms.XPTextBox
    Friend WithEvents txtMutacaoGA As SteepValley.Windows.Forms.XPTextBox
    Friend WithEvents txtSelecaoGA As SteepValley.Windows.Forms.XPTextBox
    Friend WithEvents txtW As SteepValley.Windows.Forms.XPTextBox
    Private WithEvents botCancel As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents botOk As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents lblF As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Private WithEvents lblMagGenDE As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Private WithEvents lblTamPopDE As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Private WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Private WithEvents lblEstrategia As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Private WithEvents KryptonLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Private WithEvents lblMaxGenPSO As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Private WithEvents lblTamPopPSO As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Private WithEvents lblCR1Pso As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Private WithEvents lblFPso As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Private WithEvents lblMaxGenGA As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Private WithEvents lblTamPopGA As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Private WithEvents lblProbMutacao As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Private WithEvents lblProbCrossOver As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Private WithEvents lblCR2Pso As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Private WithEvents KryptonLabel4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Private WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Private WithEvents chkFlagAutoNP As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Private WithEvents chkFlagAutoPopSizePSO As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Private WithEvents chkFlagAutoPopSizeGA As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Private WithEvents cboConvDE As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Private WithEvents cboEstrategiaDE As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Private WithEvents cboConvPSO As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Private WithEvents cboConvAG As ComponentFactory.Krypton.Toolkit.KryptonComboBox
End Class
