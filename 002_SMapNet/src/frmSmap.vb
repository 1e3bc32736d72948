' Main window of a rainfall–runoff calibration tool. It edits the project held in the shared
' Vars.ProblemaSMAP, runs a single simulation, or calibrates the selected parameters with a
' differential evolution, genetic or particle swarm optimizer. It also opens, creates and saves
' project files. CarregaDados pushes the project into the controls, and the Validated and
' CheckedChanged handlers write edits back. The project's Alterado flag drives the save prompts
' before open, new, close and optimize. MudaIdioma rebuilds every control under a new UI culture,
' and FlagMudou stays set during the rebuild so the handlers ignore the events the rebuild fires.
Imports EA.Net
Imports SteepValley.Windows.Forms
Imports SteepValley.Windows.Forms.ThemedControls
Imports System.Globalization
Imports System.Threading

Partial Public Class frmSmap
    Private NrObj As Integer = 0
    ''' <summary>
    ''' Results list handed to the multi-result window in botGrafMulti_Click.
    ''' </summary>
    Private mResult As New List(Of Population)


    Private Res As New System.ComponentModel.ComponentResourceManager(GetType(frmSmap))
    ''' <summary>
    ''' True only while MudaIdioma is recreating the controls. It blocks MudaIdioma from re-entering
    ''' and makes the check handlers ignore the designer defaults.
    ''' </summary>
    Private FlagMudou As Boolean = False

#Region "Events"

    ''' <summary>
    ''' If there are unsaved changes and the user answers Yes, the file is opened only when the save
    ''' succeeds. Answering No falls through and opens the file, discarding the changes.
    ''' </summary>
    Private Sub botAbre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botAbre.Click

        If Vars.ProblemaSMAP.Alterado Then
            If MessageBox.Show(My.Resources.RuntimeString.strSalvaAntesAbrir, My.Resources.RuntimeString.strAviso, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
                If Salva(False) Then
                    Abre()
                End If
                ' Leaves here so that Abre is not called a second time below, and so that nothing
                ' opens when the save failed or was cancelled.
                Return
            End If
        End If

        Abre()

    End Sub

    ''' <summary>
    ''' Two-state toggle keyed on Tag, which mirrors the button text after every click. "OK" means
    ''' the spinner is in edit mode and this click commits. Any other value means this click enters
    ''' edit mode.
    ''' </summary>
    Private Sub botAlteraNPeriodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botAlteraNPeriodos.Click

        If botAlteraNPeriodos.Tag IsNot Nothing AndAlso botAlteraNPeriodos.Tag.ToString = "OK" Then
            botAlteraNPeriodos.Text = My.Resources.RuntimeString.strbotAlteraNPeriodos
            ' Moving right by 74 while shrinking by 74 keeps the right edge fixed. From Left 474
            ' and width w−74, the right edge is 474+w−74 = 400+w, the same as Left 400 and width
            ' w.
            botAlteraNPeriodos.Left = 400
            botAlteraNPeriodos.Width += 74
            txtNPeriodos.Enabled = False
            botCancel.Visible = False
            ' Enter and Escape are cleared outside edit mode, so they no longer trigger these
            ' buttons.
            Me.CancelButton = Nothing
            Me.AcceptButton = Nothing
            ' Passes the new count and the project to Vars.AlteraNumeroPeriodos, then rebinds the
            ' chart series to the project's series as they stand after the change.
            Vars.AlteraNumeroPeriodos(CInt(txtNPeriodos.Value), Vars.ProblemaSMAP)
            AtualizaGridVazaoCalculadaGrafico()
        Else
            txtNPeriodos.Enabled = True
            botAlteraNPeriodos.Text = "OK"
            botAlteraNPeriodos.Left = 474
            botAlteraNPeriodos.Width -= 74
            botCancel.Visible = True
            ' While editing, Escape triggers botCancel and Enter triggers the OK button.
            Me.CancelButton = botCancel
            Me.AcceptButton = botAlteraNPeriodos

        End If
        ' Updated after the text has changed, so the next click reads the mode now shown.
        ' CarregaForm gives Tag its first value.
        botAlteraNPeriodos.Tag = botAlteraNPeriodos.Text
    End Sub

    ''' <summary>
    ''' botCancel is visible only in edit mode, when Tag is "OK". It restores the non-edit layout
    ''' and reverts the spinner to the project's stored count, discarding the typed value.
    ''' </summary>
    Private Sub botCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botCancel.Click

        If botAlteraNPeriodos.Tag.ToString = "OK" Then
            botAlteraNPeriodos.Text = My.Resources.RuntimeString.strbotAlteraNPeriodos
            botCancel.Visible = False
            txtNPeriodos.Enabled = False
            botAlteraNPeriodos.Left = 400
            botAlteraNPeriodos.Width += 74
            txtNPeriodos.Value = Vars.ProblemaSMAP.NumeroPeriodos
        End If
        botAlteraNPeriodos.Tag = botAlteraNPeriodos.Text
        Me.CancelButton = Nothing
        Me.AcceptButton = Nothing

    End Sub

    ''' <summary>
    ''' Runs the model once with the current parameter values. Each ticked parameter goes into the
    ''' vector in the fixed order Saturacao, Pes, Crec, ECoef, Kkt, K2t, TC. Pes is included only
    ''' for monthly models, K2t only for daily or hourly ones, and TC only for hourly ones.
    ''' </summary>
    Private Sub botCalcula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botCalcula.Click

        Dim NumberVars As Integer
        ' CInt of a VB Boolean True is -1, so each ticked parameter adds -1 and the negated sum is
        ' the number of ticked flags. With Saturacao, Crec and Kkt ticked and the rest clear, this
        ' gives -(-1+0+0-1+0-1+0) = 3.
        NumberVars = -(CInt(Vars.ProblemaSMAP.FlagUsaCrec) + CInt(Vars.ProblemaSMAP.FlagUsaECoef) + CInt(Vars.ProblemaSMAP.FlagUsaK2t) + CInt(Vars.ProblemaSMAP.FlagUsaKkt) + CInt(Vars.ProblemaSMAP.FlagUsaPes) + CInt(Vars.ProblemaSMAP.FlagUsaSaturacao) + CInt(Vars.ProblemaSMAP.FlagUsaTC))

        ' The upper bound is NumberVars−1, so the array holds NumberVars slots. With no flag
        ' ticked the bound is −1 and the array is empty.
        Dim vlrCalculo(NumberVars - 1) As Double
        Dim vari As Integer = 0

        If Vars.ProblemaSMAP.FlagUsaSaturacao Then
            vlrCalculo(vari) = Vars.ProblemaSMAP.Saturacao
            vari += 1
        End If
        If Vars.ProblemaSMAP.TipoModelo = Vars.eTipoModelo.Mensal Then
            If Vars.ProblemaSMAP.FlagUsaPes Then
                vlrCalculo(vari) = Vars.ProblemaSMAP.Pes
                vari += 1
            End If
        End If
        If Vars.ProblemaSMAP.FlagUsaCrec Then
            vlrCalculo(vari) = Vars.ProblemaSMAP.Crec
            vari += 1
        End If
        If Vars.ProblemaSMAP.FlagUsaECoef Then
            vlrCalculo(vari) = Vars.ProblemaSMAP.ECoef
            vari += 1
        End If
        If Vars.ProblemaSMAP.FlagUsaKkt Then
            vlrCalculo(vari) = Vars.ProblemaSMAP.Kkt
            vari += 1
        End If
        If Vars.ProblemaSMAP.TipoModelo = Vars.eTipoModelo.Diario Or Vars.ProblemaSMAP.TipoModelo = Vars.eTipoModelo.Horario Then
            If Vars.ProblemaSMAP.FlagUsaK2t Then
                vlrCalculo(vari) = Vars.ProblemaSMAP.K2t
                vari += 1
            End If
        End If
        If Vars.ProblemaSMAP.TipoModelo = Vars.eTipoModelo.Horario Then
            If Vars.ProblemaSMAP.FlagUsaTC Then
                vlrCalculo(vari) = Vars.ProblemaSMAP.TC
                vari += 1
            End If
        End If

        ' Diario calls SMAPDiario and Mensal calls SMAPMensal. Horario matches no case, so neither
        ' method is called.
        Dim oSmap As New SmapSimulacao
        Select Case Vars.ProblemaSMAP.TipoModelo
            Case Vars.eTipoModelo.Diario
                oSmap.SMAPDiario()
            Case Vars.eTipoModelo.Mensal
                oSmap.SMAPMensal()
        End Select
        ' Evaluates the objective at the vector built above. CarregaDados then refreshes the
        ' fields, the chart and the statistics grid.
        Vars.CalculaFO(vlrCalculo)
        CarregaDados()

    End Sub

    Private Sub botConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botConfig.Click

        Dim frmConfig As New frmConfig
        frmConfig.ShowDialog()

    End Sub

    Private Sub botDados_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botDados.Click

        Dim frmDados As New frmDados
        frmDados.ShowDialog()

    End Sub

    ''' <summary>
    ''' Walks every nested control and stops at the first one that has an error text, showing that
    ''' single message. It returns True only when no control has an error. Callers run
    ''' ValidateChildren first so the Validating handlers have set the messages for the current
    ''' text.
    ''' </summary>
    Public Function Validar(ByVal errorProv As ErrorProvider) As Boolean

        Dim controlList As New List(Of Control)
        EnumerateControls(Me, controlList)

        Dim errString As String = ""
        For Each ctrol As Control In controlList
            ' GetError returns an empty string for a control without an error, so only controls
            ' carrying a message stop the loop.
            If errorProv.GetError(ctrol).Length > 0 Then
                errString = errorProv.GetError(ctrol) & Environment.NewLine
                MessageBox.Show("Please check errors: " & errString, _
                         "Warning", MessageBoxButtons.OK, _
                         MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Return False
            End If
        Next

        Return True
    End Function

    ''' <summary>
    ''' Depth-first and pre-order: each control is added before its children, and the whole tree
    ''' below the container is collected.
    ''' </summary>
    Private Sub EnumerateControls(ByVal container As Control, _
                 ByVal controlCollection As List(Of Control))

        For Each ctrl As Control In container.Controls
            controlCollection.Add(ctrl)
            EnumerateControls(ctrl, controlCollection)
        Next
    End Sub


    ''' <summary>
    ''' Answering Yes and then failing or cancelling the save keeps the window open. Answering No
    ''' closes it without saving.
    ''' </summary>
    Private Sub botFecha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botFecha.Click

        If Vars.ProblemaSMAP.Alterado Then
            If MessageBox.Show(My.Resources.RuntimeString.strSalvaAntesSair, My.Resources.RuntimeString.strAviso, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
                If Not Salva(False) Then
                    Return
                End If
            End If
        End If
        Me.Close()

    End Sub

    ''' <summary>
    ''' Replaces the shared project with a fresh one from CriaNovo and shows it. Alterado is cleared
    ''' afterwards so the new project starts unchanged, and the title drops the file name.
    ''' </summary>
    Private Sub botNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botNovo.Click

        If Vars.ProblemaSMAP.Alterado Then
            If MessageBox.Show(My.Resources.RuntimeString.strSalvaAntesAbrir, My.Resources.RuntimeString.strAviso, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
                If Not Salva(False) Then
                    Return
                End If
            End If
        End If
        Vars.ProblemaSMAP = New SmapBase
        Vars.ProblemaSMAP.CriaNovo()
        CarregaDados()
        Vars.ProblemaSMAP.Alterado = False
        Me.Text = "SMap.Net, V. " & Application.ProductVersion

    End Sub


    ''' <summary>
    ''' Calibrates the ticked parameters. It validates, offers to save, builds lower and upper
    ''' bounds, records the chosen objective type, then runs the optimizer chosen by the radio
    ''' buttons.
    ''' </summary>
    Private Sub botOtimizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botOtimizaDE.Click

        ' Raises Validating on every child, so errValidator reflects the current text before
        ' Validar reads it.
        ValidateChildren()
        If Not Validar(errValidator) Then
            Exit Sub
        End If
        If Vars.ProblemaSMAP.Alterado Then
            If MessageBox.Show(My.Resources.RuntimeString.strSalvaAntesOtimiza, My.Resources.RuntimeString.strAviso, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
                If Not Salva(False) Then
                    Return
                End If
            End If
        End If

        Dim NumberVars As Integer
        NumberVars = -(CInt(Vars.ProblemaSMAP.FlagUsaCrec) + CInt(Vars.ProblemaSMAP.FlagUsaECoef) + CInt(Vars.ProblemaSMAP.FlagUsaK2t) + CInt(Vars.ProblemaSMAP.FlagUsaKkt) + CInt(Vars.ProblemaSMAP.FlagUsaPes) + CInt(Vars.ProblemaSMAP.FlagUsaSaturacao) + CInt(Vars.ProblemaSMAP.FlagUsaTC))

        ' Bounds are filled in the same parameter order as the vector in botCalcula_Click, because
        ' both end up as vectors given to Vars.CalculaFO. Slot i of vlrLow and vlrUp must bound
        ' the same parameter in both places.
        Dim vlrLow(NumberVars - 1) As Double
        Dim vlrUp(NumberVars - 1) As Double

        Dim vari As Integer = 0

        If Vars.ProblemaSMAP.FlagUsaSaturacao Then
            vlrLow(vari) = Vars.ProblemaSMAP.MinSaturacao
            vlrUp(vari) = Vars.ProblemaSMAP.MaxSaturacao
            vari += 1
        End If
        If Vars.ProblemaSMAP.TipoModelo = Vars.eTipoModelo.Mensal Then
            If Vars.ProblemaSMAP.FlagUsaPes Then
                vlrLow(vari) = Vars.ProblemaSMAP.MinPes
                vlrUp(vari) = Vars.ProblemaSMAP.MaxPes
                vari += 1
            End If
        End If

        If Vars.ProblemaSMAP.FlagUsaCrec Then
            vlrLow(vari) = Vars.ProblemaSMAP.MinCrec
            vlrUp(vari) = Vars.ProblemaSMAP.MaxCrec
            vari += 1
        End If
        If Vars.ProblemaSMAP.FlagUsaECoef Then
            vlrLow(vari) = Vars.ProblemaSMAP.MinECoef
            vlrUp(vari) = Vars.ProblemaSMAP.MaxECoef
            vari += 1
        End If
        If Vars.ProblemaSMAP.FlagUsaKkt Then
            vlrLow(vari) = Vars.ProblemaSMAP.MinKkt
            vlrUp(vari) = Vars.ProblemaSMAP.MaxKkt
            vari += 1
        End If
        If Vars.ProblemaSMAP.TipoModelo = Vars.eTipoModelo.Diario Or Vars.ProblemaSMAP.TipoModelo = Vars.eTipoModelo.Horario Then
            If Vars.ProblemaSMAP.FlagUsaK2t Then
                vlrLow(vari) = Vars.ProblemaSMAP.MinK2t
                vlrUp(vari) = Vars.ProblemaSMAP.MaxK2t
                vari += 1
            End If
        End If
        If Vars.ProblemaSMAP.TipoModelo = Vars.eTipoModelo.Horario Then
            If Vars.ProblemaSMAP.FlagUsaTC Then
                vlrLow(vari) = Vars.ProblemaSMAP.MinTC
                vlrUp(vari) = Vars.ProblemaSMAP.MaxTC
                vari += 1
            End If
        End If

        Dim optDE As DE
        Dim optGA As GA
        Dim optPSO As PSO

        ' Select Case True takes the first checked radio button. If none is checked, TipoFO keeps
        ' its previous value.
        Select Case True
            Case rdFOPEPF.Checked
                Vars.ProblemaSMAP.TipoFO = Vars.eTipoFO.PEPF
            Case rdFOPWRMSE.Checked
                Vars.ProblemaSMAP.TipoFO = Vars.eTipoFO.PWRMSE
            Case rdFOSAR.Checked
                Vars.ProblemaSMAP.TipoFO = Vars.eTipoFO.SAR
            Case rdFOSSR.Checked
                Vars.ProblemaSMAP.TipoFO = Vars.eTipoFO.SSR
            Case rdFOPEV.Checked
                Vars.ProblemaSMAP.TipoFO = Vars.eTipoFO.PEV
        End Select
        ' Each optimizer branch below assigns a new list again and gives that same instance to the
        ' optimizer. The list the optimizer fills is therefore the one kept on the project, which
        ' botGraficos_Click and CarregaDados test for Nothing.
        Vars.ProblemaSMAP.FOList = New List(Of Double)

        Select Case True
            Case rdDE.Checked
                optDE = New DE()
                optDE.XLower = vlrLow
                optDE.XUpper = vlrUp
                optDE.NVars = NumberVars
                optDE.DEConfig = Vars.ProblemaSMAP.DeConfig
                ' The optimizer scores each candidate vector through this delegate to
                ' Vars.CalculaFO.
                optDE.DEConfig.CalculaFO = AddressOf Vars.CalculaFO
                Vars.ProblemaSMAP.FOList = New List(Of Double)
                optDE.FOlist = Vars.ProblemaSMAP.FOList
                optDE.Optimize()

            Case rdGA.Checked
                optGA = New GA
                optGA.XLower = vlrLow
                optGA.XUpper = vlrUp
                ' A fresh GA may have no configuration object, so one is created before the fixed
                ' settings are applied.
                If optGA.GAConfig Is Nothing Then
                    optGA.GAConfig = New GAConfig
                End If
                optGA.GAConfig.NumberVars = NumberVars
                optGA.GAConfig.ProbCrossover = 0.95
                optGA.GAConfig.ProbMutation = 0.05
                optGA.GAConfig.FlagSharing = True
                optGA.GAConfig.FlagRigid = True
                optGA.GAConfig.SharingDistance = 0.4
                optGA.GAConfig.IndexDistribuitionCross = 15
                optGA.GAConfig.IndexDistribuitionMut = 50
                optGA.GAConfig.SeedRnd = 0.5
                optGA.GAConfig.MaxGEN = 500
                Vars.ProblemaSMAP.FOList = New List(Of Double)
                optGA.FOlist = Vars.ProblemaSMAP.FOList
                optGA.GAConfig.CalculaFO = AddressOf Vars.CalculaFO
                optGA.Optimize()

            Case rdPSO.Checked
                optPSO = New PSO
                optPSO.XLower = vlrLow
                optPSO.XUpper = vlrUp
                optPSO.w = 0.6
                optPSO.c1 = 1.8
                optPSO.c2 = 1.8
                optPSO.NumeroMaximoIteracoes = 300
                ' The swarm size scales with the parameter count: for example, 3 ticked parameters
                ' give 30 particles.
                optPSO.NumeroParticulas = NumberVars * 10
                optPSO.NumeroVariaveis = NumberVars
                Vars.ProblemaSMAP.FOList = New List(Of Double)
                optPSO.FOlist = Vars.ProblemaSMAP.FOList
                If optPSO.PSOConfigSMAP Is Nothing Then
                    optPSO.PSOConfigSMAP = New PSOConfig
                End If
                optPSO.PSOConfigSMAP.CalculaFO = AddressOf Vars.CalculaFO
                optPSO.Optimize()
                ' After the swarm finishes, the objective is evaluated once more at the best
                ' global position, so the project reflects that point before CarregaDados shows
                ' it.
                Vars.CalculaFO(optPSO.MelhorX_Global)
        End Select
        MessageBox.Show(My.Resources.RuntimeString.strOtimizacaoConcluida, My.Resources.RuntimeString.strAviso, MessageBoxButtons.OK, MessageBoxIcon.Information)

        CarregaDados()

    End Sub

    Private Sub botSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botSalva.Click

        ' False reuses the project's stored path and asks for one only when none is set.
        Salva(False)

    End Sub

    Private Sub botSalvaComo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botSalvaComo.Click
        ' True always shows the save dialog, even when a path is already set.
        Salva(True)
    End Sub

    ''' <summary>
    ''' The dialog is modal and owned by this form. Alterado is tested only after it closes, to
    ''' decide whether the period list needs rebuilding and the form reloading.
    ''' </summary>
    Private Sub botInicio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botInicio.Click
        Dim frm As New frmInicio
        frm.Owner = Me
        frm.ShowDialog()
        If Vars.ProblemaSMAP.Alterado Then
            Vars.AtualizaListaPeriodos(Vars.ProblemaSMAP.NumeroPeriodos, Vars.ProblemaSMAP)
            CarregaDados()
        End If

    End Sub

    ''' <summary>
    ''' The selected index is cast straight to eTipoModelo, and CarregaDados casts back the other
    ''' way, so the combo items must follow the enum order. This event is raised only by user
    ''' selection, so setting SelectedIndex in CarregaDados does not re-enter here.
    ''' </summary>
    Private Sub cboIntervalo_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboIntervalo.SelectionChangeCommitted
        If Vars.ProblemaSMAP Is Nothing Then
            Exit Sub
        End If
        Vars.ProblemaSMAP.TipoModelo = CType(cboIntervalo.SelectedIndex, Vars.eTipoModelo)
        Vars.AtualizaListaPeriodos(Vars.ProblemaSMAP.NumeroPeriodos, Vars.ProblemaSMAP)
        CarregaDados()
    End Sub

    Private Sub chkSaturacao_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSaturacao.CheckedChanged
        ' The guard is needed because CheckedChanged also fires while InitializeComponent sets the
        ' designer defaults: on first load that happens before any project exists, and on a
        ' language switch (FlagMudou) the project's own flags stay as they are. The same guard
        ' appears in the other check handlers.
        If Vars.ProblemaSMAP Is Nothing OrElse FlagMudou Then
            Exit Sub
        End If
        ' Copies the tick into the project flag that botCalcula_Click and botOtimizar_Click use to
        ' count and fill the parameter vector. The other check handlers below do the same for
        ' their own flags.
        Vars.ProblemaSMAP.FlagUsaSaturacao = chkSaturacao.Checked

    End Sub

    Private Sub chkPes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPes.CheckedChanged
        If Vars.ProblemaSMAP Is Nothing OrElse FlagMudou Then
            Exit Sub
        End If
        Vars.ProblemaSMAP.FlagUsaPes = chkPes.Checked
    End Sub

    Private Sub chkCrec_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCrec.CheckedChanged
        If Vars.ProblemaSMAP Is Nothing OrElse FlagMudou Then
            Exit Sub
        End If
        Vars.ProblemaSMAP.FlagUsaCrec = chkCrec.Checked
    End Sub

    Private Sub chkKkt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkKkt.CheckedChanged
        If Vars.ProblemaSMAP Is Nothing OrElse FlagMudou Then
            Exit Sub
        End If
        Vars.ProblemaSMAP.FlagUsaKkt = chkKkt.Checked
    End Sub

    Private Sub chkK2t_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkK2t.CheckedChanged
        If Vars.ProblemaSMAP Is Nothing OrElse FlagMudou Then
            Exit Sub
        End If
        Vars.ProblemaSMAP.FlagUsaK2t = chkK2t.Checked
    End Sub

    Private Sub chkTC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTC.CheckedChanged
        If Vars.ProblemaSMAP Is Nothing OrElse FlagMudou Then
            Exit Sub
        End If
        Vars.ProblemaSMAP.FlagUsaTC = chkTC.Checked
    End Sub

    Private Sub chkEcoef_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkECoef.CheckedChanged
        If Vars.ProblemaSMAP Is Nothing OrElse FlagMudou Then
            Exit Sub
        End If
        Vars.ProblemaSMAP.FlagUsaECoef = chkECoef.Checked
    End Sub


    ''' <summary>
    ''' Applies the saved language, lets CarregaForm create a project when none exists, and then
    ''' marks that project unchanged. The update check is started last.
    ''' </summary>
    Private Sub frmSmap_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = "SMap.Net, V. " & Application.ProductVersion

        MudaIdioma(My.Settings.Lang)
        CarregaForm()
        Vars.ProblemaSMAP.Alterado = False
        fncCheckForUpdate()
    End Sub

    ''' <summary>
    ''' Prepares the updater with the executable, the running assembly, the current process and the
    ''' UI culture. The check is queued on a thread-pool thread only when AutoCheckForUpdate is set,
    ''' so the form is not held up.
    ''' </summary>
    Private Sub fncCheckForUpdate()
        Dim oUpd As New Updater.UpdaterStart
        oUpd.ExecPath = Application.ExecutablePath
        oUpd.RemoteManifest = My.MySettings.Default.RemoteManifest
        oUpd.CurrAS = System.Reflection.Assembly.GetExecutingAssembly
        oUpd.ProgramName = "SMap.Net"
        oUpd.frmParent = Me
        oUpd.Processo = Process.GetCurrentProcess
        oUpd.CultInfo = Threading.Thread.CurrentThread.CurrentUICulture
        If My.MySettings.Default.AutoCheckForUpdate Then
            System.Threading.ThreadPool.QueueUserWorkItem(New WaitCallback(Sub() oUpd.fncCheckForUpdate))
        End If
    End Sub

    ''' <summary>
    ''' Each Validated handler copies its box into the project only when errValidator holds no
    ''' message for it, meaning txtNumeric_Validating accepted the text. CType converts using the
    ''' current culture.
    ''' </summary>
    Private Sub txtArea_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtArea.Validated
        If errValidator.GetError(txtArea).Length = 0 Then
            Vars.ProblemaSMAP.AreaDrenagem = CType(txtArea.Text, Double)
        End If
    End Sub

    Private Sub txtCrec_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCrec.Validated
        If errValidator.GetError(txtCrec).Length = 0 Then
            Vars.ProblemaSMAP.Crec = CType(txtCrec.Text, Double)
        End If

    End Sub

    ''' <summary>
    ''' The description is free text with no numeric check. Only a missing project is guarded
    ''' against.
    ''' </summary>
    Private Sub txtDescricao_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescricao.Validated
        If Vars.ProblemaSMAP Is Nothing Then
            Exit Sub
        End If
        Vars.ProblemaSMAP.DescricaoProjeto = txtDescricao.Text
    End Sub

    Private Sub txtEcoef_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEcoef.Validated
        ' Besides storing the value, this marks the project changed, so open, new, close and
        ' optimize will offer to save.
        If errValidator.GetError(txtEcoef).Length = 0 Then
            Vars.ProblemaSMAP.ECoef = CType(txtEcoef.Text, Double)
            Vars.ProblemaSMAP.Alterado = True
        End If

    End Sub

    Private Sub txtEscoamentoInicial_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEscoamentoInicial.Validated
        If errValidator.GetError(txtEscoamentoInicial).Length = 0 Then
            Vars.ProblemaSMAP.EscoamentoBasicoInicial = CType(txtEscoamentoInicial.Text, Double)
            Vars.ProblemaSMAP.Alterado = True
        End If

    End Sub

    Private Sub txtKkt_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKkt.Validated
        If errValidator.GetError(txtKkt).Length = 0 Then
            Vars.ProblemaSMAP.Kkt = CType(txtKkt.Text, Double)
            Vars.ProblemaSMAP.Alterado = True
        End If

    End Sub

    Private Sub txtK2t_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtK2t.Validated
        If errValidator.GetError(txtK2t).Length = 0 Then
            Vars.ProblemaSMAP.K2t = CType(txtK2t.Text, Double)
            Vars.ProblemaSMAP.Alterado = True
        End If

    End Sub

    Private Sub txtTC_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTC.Validated
        If errValidator.GetError(txtTC).Length = 0 Then
            Vars.ProblemaSMAP.TC = CType(txtTC.Text, Double)
            Vars.ProblemaSMAP.Alterado = True
        End If
    End Sub

    Private Sub txtPes_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPes.Validated
        If errValidator.GetError(txtPes).Length = 0 Then
            Vars.ProblemaSMAP.Pes = CType(txtPes.Text, Double)
            Vars.ProblemaSMAP.Alterado = True
        End If
    End Sub

    Private Sub txtTeorUmidade_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTeorUmidade.Validated
        If errValidator.GetError(txtTeorUmidade).Length = 0 Then
            Vars.ProblemaSMAP.TeorUmidadeInicial = CType(txtTeorUmidade.Text, Double)
            Vars.ProblemaSMAP.Alterado = True
        End If
    End Sub

    Private Sub txtSaturacao_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSaturacao.Validated
        If errValidator.GetError(txtSaturacao).Length = 0 Then
            Vars.ProblemaSMAP.Saturacao = CType(txtSaturacao.Text, Double)
            Vars.ProblemaSMAP.Alterado = True
        End If
    End Sub

    Private Sub txtAI_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAI.Validated
        If errValidator.GetError(txtAI).Length = 0 Then
            Vars.ProblemaSMAP.AbstracaoInicial = CType(txtAI.Text, Double)
            Vars.ProblemaSMAP.Alterado = True
        End If
    End Sub

    Private Sub txtCC_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCC.Validated
        If errValidator.GetError(txtCC).Length = 0 Then
            Vars.ProblemaSMAP.CapacidadeCampo = CType(txtCC.Text, Double)
            Vars.ProblemaSMAP.Alterado = True
        End If
    End Sub

    ''' <summary>
    ''' One Validating handler serves all twelve numeric boxes. IsNumeric decides whether to set or
    ''' clear the message. Nothing is cancelled, so focus can leave a bad field, but the message
    ''' stays and Validar then blocks saving and optimizing.
    ''' </summary>
    Private Sub txtNumeric_Validating(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAI.Validating, txtArea.Validating, txtCC.Validating, txtCrec.Validating, txtEcoef.Validating, txtEscoamentoInicial.Validating, txtK2t.Validating, txtKkt.Validating, txtPes.Validating, txtSaturacao.Validating, txtTC.Validating, txtTeorUmidade.Validating
        Dim str As String = CType(sender, XPTextBox).Text
        If Not IsNumeric(str) Then
            errValidator.SetError(CType(sender, System.Windows.Forms.Control), My.Resources.RuntimeString.strNumeroInvalido)
        Else
            errValidator.SetError(CType(sender, System.Windows.Forms.Control), "")
        End If
    End Sub

    Private Sub botLimites_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botLimites.Click

        Dim frmLimites As New frmLimites
        frmLimites.ShowDialog()
    End Sub

    ''' <summary>
    ''' Toggles between two cultures and persists the choice in the settings. Any culture other than
    ''' en-CA switches to en-CA.
    ''' </summary>
    Private Sub botLingua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botLingua.Click
        If Threading.Thread.CurrentThread.CurrentUICulture.Name = "en-CA" Then
            My.Settings.Lang = "pt-BR"
            My.Settings.Save()
            MudaIdioma("pt-BR")
        Else
            My.Settings.Lang = "en-CA"
            My.Settings.Save()
            MudaIdioma("en-CA")
        End If
    End Sub

    Private Sub botGraficos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botGraficos.Click
        ' Graphs need an objective history. FOList stays Nothing until one has been assigned to
        ' the project.
        If Vars.ProblemaSMAP.FOList Is Nothing Then
            Exit Sub
        End If
        Dim frmGraficos As New frmResultadoGraficos
        frmGraficos.ShowDialog()
    End Sub

    Private Sub botAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botAbout.Click
        Dim frm As New frmAbout
        frm.ShowDialog()
    End Sub


    Private Sub botAjuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botAjuda.Click
        Dim frm As New frmHelp
        frm.ShowDialog()
    End Sub

    Private Sub tchGraficos_doubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tchGraficos.DoubleClick
        ' Double-clicking the chart opens its built-in editor.
        tchGraficos.ShowEditor()
    End Sub

    Private Sub txtNPeriodos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNPeriodos.KeyDown
        If e.KeyCode = Keys.Enter Then
            botCancel.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The objective names are fixed. The window receives mResult as its result set.
    ''' </summary>
    Private Sub botGrafMulti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botGrafMulti.Click
        Dim frm As New frmResults

        frm.Gcui1.ArrayFO = New String() {"SSR", "PWRMSE", "SAR", "PEPF", "PEV"}
        frm.Gcui1.Results = mResult
        frm.ShowDialog()
    End Sub
#End Region
    ''' <summary>
    ''' Picks the period word for the current culture and model type, then substitutes it for the
    ''' "{per}" placeholder in the controls' texts. A placeholder disappears once replaced, so the
    ''' call only affects freshly created controls, as after InitializeComponent in MudaIdioma.
    ''' </summary>
    Private Sub MudaTextoPeriodo()
        If Threading.Thread.CurrentThread.CurrentUICulture.Name = "en-CA" Then
            Select Case Vars.ProblemaSMAP.TipoModelo
                Case Vars.eTipoModelo.Diario
                    Vars.strPeriodo = "days"
                Case Vars.eTipoModelo.Horario
                    Vars.strPeriodo = "hours"
                Case Vars.eTipoModelo.Mensal
                    Vars.strPeriodo = "months"
            End Select
        Else
            Select Case Vars.ProblemaSMAP.TipoModelo
                Case Vars.eTipoModelo.Diario
                    Vars.strPeriodo = "dias"
                Case Vars.eTipoModelo.Horario
                    Vars.strPeriodo = "horas"
                Case Vars.eTipoModelo.Mensal
                    Vars.strPeriodo = "meses"
            End Select
        End If
        For Each c As Control In Me.Controls
            MudaChildControls(c, Vars.strPeriodo)
        Next
    End Sub
    ''' <summary>
    ''' Recurses into the children before replacing this level's text, so every descendant of the
    ''' starting control is processed.
    ''' </summary>
    Private Sub MudaChildControls(ByVal c As Control, ByVal per As String)
        For Each crt As Control In c.Controls
            MudaChildControls(crt, per)
            If crt.Text IsNot Nothing Then
                crt.Text = crt.Text.Replace("{per}", per)
            End If
        Next
    End Sub

#Region "Procedimentos privados"

    ''' <summary>
    ''' Rebuilds the whole form under another UI culture. The designer code runs again, so every
    ''' localized resource is reloaded. The project's Alterado value is saved first and restored at
    ''' the end, so a language switch never marks the project changed. The title is reset because
    ''' InitializeComponent restores the designer text.
    ''' </summary>
    Private Sub MudaIdioma(ByVal lang As String)
        If FlagMudou Then
            Exit Sub
        End If
        ' Exits when the form is not yet created, so calls made before that point leave the
        ' controls as they are.
        If Not Me.Created Then
            Exit Sub
        End If
        Dim flagAlterado As Boolean = False
        If Not Vars.ProblemaSMAP Is Nothing Then
            flagAlterado = Vars.ProblemaSMAP.Alterado
        End If
        ' Set before the controls are recreated, so the CheckedChanged events fired by
        ' InitializeComponent leave the project's flags as they are.
        FlagMudou = True
        Dim culture As CultureInfo = New CultureInfo(lang)
        Threading.Thread.CurrentThread.CurrentUICulture = culture
        ' The designer-created components are disposed before InitializeComponent creates new
        ' ones.
        If Not Me.components Is Nothing Then
            Me.components.Dispose()
        End If

        ' Removing all controls before InitializeComponent stops the old controls from staying
        ' alongside the new ones.
        Me.Controls.Clear()
        Me.InitializeComponent()
        CarregaForm()
        MudaTextoPeriodo()
        FlagMudou = False
        If Not Vars.ProblemaSMAP Is Nothing Then
            Vars.ProblemaSMAP.Alterado = flagAlterado
        End If
        Me.Text = "SMap.Net, V. " & Application.ProductVersion
    End Sub

    ''' <summary>
    ''' When no project exists yet, this sets the first-run defaults and creates one. Later calls,
    ''' such as those from MudaIdioma, only reload the controls from the existing project.
    ''' </summary>
    Private Sub CarregaForm()

        If Vars.ProblemaSMAP Is Nothing Then
            cboIntervalo.SelectedIndex = 0
            rdDE.Checked = True
            botAlteraNPeriodos.Tag = botAlteraNPeriodos.Text
            Vars.ProblemaSMAP = New SmapBase()
            Vars.ProblemaSMAP.CriaNovo()
        End If
        CarregaDados()

    End Sub

    ''' <summary>
    ''' MostraAbreArquivo returns "cancel" when the dialog is dismissed and "" for any other non-OK
    ''' result. Only "" reports an invalid name.
    ''' </summary>
    Private Sub Abre()
        Dim strFile As String
        strFile = MostraAbreArquivo()

        If strFile.Length > 0 AndAlso strFile.ToLower <> "cancel" Then
            Vars.ProblemaSMAP = New SmapBase
            ' The loaded project replaces the shared one. It is shown, marked unchanged, given its
            ' path, and then written back to that path through Vars.SalvaArquivo.
            Vars.ProblemaSMAP = Vars.CarregaArquivo(strFile)
            CarregaDados()
            Vars.ProblemaSMAP.Alterado = False
            Vars.ProblemaSMAP.NomeArquivo = strFile
            Vars.SalvaArquivo(strFile, Vars.ProblemaSMAP)
            Me.Text = "SMap.Net, V. " & Application.ProductVersion & " - " & strFile
        Else
            If strFile.ToLower <> "cancel" Then
                MessageBox.Show(My.Resources.RuntimeString.strNomeArquivoInvalido, My.Resources.RuntimeString.strAviso, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Each series is unbound before being rebound, in the order calculated flow, observed flow and
    ''' precipitation. Any exception is swallowed, leaving the chart as it was with no message.
    ''' </summary>
    Private Sub AtualizaGridVazaoCalculadaGrafico()
        Try
            tchGraficos.Series(0).DataSource = Nothing
            tchGraficos.Series(1).DataSource = Nothing
            tchGraficos.Series(2).DataSource = Nothing
            tchGraficos.Series(0).DataSource = Vars.ProblemaSMAP.VazaoCalculada
            tchGraficos.Series(1).DataSource = Vars.ProblemaSMAP.VazaoObservada
            tchGraficos.Series(2).DataSource = Vars.ProblemaSMAP.Precipitacao
            tchGraficos.Refresh()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Copies the whole project into the controls. Parameters use fixed decimal formats, and only
    ''' the selected objective's box gets a value, formatted with five decimals. Inputs are enabled
    ''' per model type, the chart is rebound, and the statistics grid is filled.
    ''' </summary>
    Private Sub CarregaDados()

        ' Clears errors left over from earlier edits, since every box is about to receive valid
        ' formatted text.
        errValidator.Clear()
        ' Setting Checked raises CheckedChanged, which writes the same value back to the project
        ' unless FlagMudou is set.
        chkCrec.Checked = Vars.ProblemaSMAP.FlagUsaCrec
        chkECoef.Checked = Vars.ProblemaSMAP.FlagUsaECoef
        chkKkt.Checked = Vars.ProblemaSMAP.FlagUsaKkt
        chkK2t.Checked = Vars.ProblemaSMAP.FlagUsaK2t
        chkTC.Checked = Vars.ProblemaSMAP.FlagUsaTC
        chkPes.Checked = Vars.ProblemaSMAP.FlagUsaPes
        chkSaturacao.Checked = Vars.ProblemaSMAP.FlagUsaSaturacao

        ' The enum value is cast back to the combo index, the reverse of
        ' cboIntervalo_SelectionChangeCommitted.
        cboIntervalo.SelectedIndex = CInt(Vars.ProblemaSMAP.TipoModelo)

        txtArea.Text = Vars.ProblemaSMAP.AreaDrenagem.ToString("F2")
        txtCrec.Text = Vars.ProblemaSMAP.Crec.ToString("F4")
        txtDescricao.Text = Vars.ProblemaSMAP.DescricaoProjeto
        txtEcoef.Text = Vars.ProblemaSMAP.ECoef.ToString("F4")
        txtEscoamentoInicial.Text = Vars.ProblemaSMAP.EscoamentoBasicoInicial.ToString("F2")
        txtKkt.Text = Vars.ProblemaSMAP.Kkt.ToString("F4")
        txtK2t.Text = Vars.ProblemaSMAP.K2t.ToString("F4")
        txtTC.Text = Vars.ProblemaSMAP.TC.ToString("F2")
        txtNPeriodos.Value = Vars.ProblemaSMAP.NumeroPeriodos
        txtPes.Text = Vars.ProblemaSMAP.Pes.ToString("F4")
        txtSaturacao.Text = Vars.ProblemaSMAP.Saturacao.ToString("F4")
        txtTeorUmidade.Text = Vars.ProblemaSMAP.TeorUmidadeInicial.ToString("F2")
        txtAI.Text = Vars.ProblemaSMAP.AbstracaoInicial.ToString("F2")
        txtCC.Text = Vars.ProblemaSMAP.CapacidadeCampo.ToString("F2")
        botInicio.Text = Vars.ProblemaSMAP.DataInicio.ToString()

        txtPWRMSE.Text = ""
        txtPEV.Text = ""
        txtSAR.Text = ""
        txtSSR.Text = ""
        txtPEPF.Text = ""

        Select Case Vars.ProblemaSMAP.TipoFO

            Case Vars.eTipoFO.PWRMSE
                txtPWRMSE.Text = Vars.ProblemaSMAP.PWRMSE.ToString("F5")
            Case Vars.eTipoFO.SSR
                txtSSR.Text = Vars.ProblemaSMAP.SSR.ToString("F5")
            Case Vars.eTipoFO.SAR
                txtSAR.Text = Vars.ProblemaSMAP.SAR.ToString("F5")
            Case Vars.eTipoFO.PEPF
                txtPEPF.Text = Vars.ProblemaSMAP.PEPF.ToString("F5")
            Case Vars.eTipoFO.PEV
                txtPEV.Text = Vars.ProblemaSMAP.PEV.ToString("F5")
        End Select

        Select Case Vars.ProblemaSMAP.TipoModelo

            Case Vars.eTipoModelo.Diario
                txtAI.Enabled = True
                txtK2t.Enabled = True
                txtPes.Enabled = False
                txtTC.Enabled = False
                txtCC.Enabled = True
                chkK2t.Enabled = True
                chkTC.Enabled = False
                ' Unticking TC and Pes raises their CheckedChanged handlers, so a daily project
                ' also has FlagUsaTC and FlagUsaPes cleared, unless FlagMudou is set.
                chkTC.Checked = False
                chkPes.Checked = False
                chkPes.Enabled = False
                ' The right axis range is set per model type, 300 for daily and 2000 for monthly.
                ' The hourly case leaves it unchanged.
                tchGraficos.Axes.Right.Maximum = 300
            Case Vars.eTipoModelo.Horario
                txtAI.Enabled = True
                txtK2t.Enabled = True
                txtTC.Enabled = True
                txtCC.Enabled = True
                chkK2t.Enabled = True
                chkTC.Enabled = True
            Case Vars.eTipoModelo.Mensal
                txtPes.Enabled = True
                chkPes.Enabled = True
                tchGraficos.Axes.Right.Maximum = 2000
        End Select


        ' Alterado is captured before the chart refresh and statistics, and restored after, so
        ' reloading the form never changes the project's changed state.
        Dim flagAlterado As Boolean = Vars.ProblemaSMAP.Alterado
        AtualizaGridVazaoCalculadaGrafico()
        If Vars.ProblemaSMAP.FOList Is Nothing Then
            botGraficos.Enabled = False
        Else
            botGraficos.Enabled = True
        End If

        Vars.CalculaEstatisticas(Vars.ProblemaSMAP)
        Vars.ProblemaSMAP.Alterado = flagAlterado
        ' Statistics rows are fixed: 0 PEPF, 1 PEV, 2 CORR, 3 RBIAS, 4 RRMSE, 5 RPWRMSE, with the
        ' values in column 1.
        gridStatistics_Sheet1.Cells(0, 1).Value = Vars.ProblemaSMAP.PEPF
        gridStatistics_Sheet1.Cells(1, 1).Value = Vars.ProblemaSMAP.PEV
        gridStatistics_Sheet1.Cells(2, 1).Value = Vars.ProblemaSMAP.CORR
        gridStatistics_Sheet1.Cells(3, 1).Value = Vars.ProblemaSMAP.RBIAS
        gridStatistics_Sheet1.Cells(4, 1).Value = Vars.ProblemaSMAP.RRMSE
        gridStatistics_Sheet1.Cells(5, 1).Value = Vars.ProblemaSMAP.RPWRMSE

    End Sub

    ''' <summary>
    ''' Returns "cancel" for Cancel, the chosen path for OK, and "" for any other result. Callers
    ''' rely on these three cases.
    ''' </summary>
    Private Function MostraAbreArquivo() As String
        Dim fAbre As New OpenFileDialog
        Dim res As DialogResult
        fAbre.DefaultExt = "smapnet"
        fAbre.Filter = "SMap.Net (*.smapnet)|*.smapnet"
        fAbre.AddExtension = True
        fAbre.CheckFileExists = True
        fAbre.CheckPathExists = True
        fAbre.RestoreDirectory = True

        res = fAbre.ShowDialog

        If res = DialogResult.Cancel Then
            Return "cancel"
        ElseIf res = DialogResult.OK Then
            Return fAbre.FileName
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Uses the same three-way return as MostraAbreArquivo. The dialog confirms before overwriting
    ''' an existing file, and the file need not exist yet.
    ''' </summary>
    Private Function MostraSalvaArquivo() As String
        Dim fSalva As New SaveFileDialog
        Dim res As DialogResult
        fSalva.DefaultExt = "smapnet"
        fSalva.Filter = "SMap.Net (*.smapnet)|*.smapnet"
        fSalva.AddExtension = True
        fSalva.OverwritePrompt = True
        fSalva.CheckFileExists = False
        fSalva.CheckPathExists = True
        fSalva.RestoreDirectory = True

        res = fSalva.ShowDialog

        If res = DialogResult.Cancel Then
            Return "cancel"
        ElseIf res = DialogResult.OK Then
            Return fSalva.FileName
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Returns True only when the project was written. Callers use the result to decide whether to
    ''' go on opening, creating, closing or optimizing. Validation errors stop the save before any
    ''' dialog appears.
    ''' </summary>
    Private Function Salva(ByVal flagSalvaComo As Boolean) As Boolean
        ValidateChildren()

        If Not Validar(errValidator) Then
            Return False
        End If
        ' Asks for a path when the project has none or when Save As was chosen.
        If Vars.ProblemaSMAP.NomeArquivo Is Nothing OrElse Vars.ProblemaSMAP.NomeArquivo.Length = 0 OrElse flagSalvaComo Then
            Dim strFile As String = MostraSalvaArquivo()
            If strFile.Length > 0 AndAlso strFile.ToLower <> "cancel" Then
                Vars.ProblemaSMAP.NomeArquivo = strFile
            Else
                If strFile.ToLower = "cancel" Then
                    ' A cancelled dialog empties the stored path, even for Save As on a project
                    ' that already had one. The next plain save will therefore ask again.
                    Vars.ProblemaSMAP.NomeArquivo = ""
                    Return False
                Else
                    MessageBox.Show(My.Resources.RuntimeString.strNomeArquivoInvalido, My.Resources.RuntimeString.strAviso, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If


            End If
        End If

        Try
            ' A failure while writing is reported with its message, and False is returned instead
            ' of the exception being passed on. The title shows the file name only after a
            ' successful write.
            Vars.SalvaArquivo(Vars.ProblemaSMAP.NomeArquivo, Vars.ProblemaSMAP)
            Me.Text = "SMap.Net, V. " & Application.ProductVersion & " - " & Vars.ProblemaSMAP.NomeArquivo
            Return True

        Catch ex As Exception
            MessageBox.Show(My.Resources.RuntimeString.strErroAoSalvarArquivo & ex.Message, My.Resources.RuntimeString.strAviso, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function


#End Region

End Class
