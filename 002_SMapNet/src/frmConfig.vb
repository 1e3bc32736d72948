''' <summary>
''' Edits the differential evolution, PSO and genetic algorithm settings kept on the shared
''' Vars.ProblemaSMAP object. On load, it creates any missing config object with defaults and copies
''' each value into the text boxes, check boxes and strategy combo. OK runs the form's validation,
''' stops if any control has an error in errValidator, then writes every field back into the same
''' three config objects and closes. Cancel closes without writing anything back, but config objects
''' created during load stay on Vars.ProblemaSMAP.
''' </summary>
Public Class frmConfig

    Private Sub frmConfig_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' All four combos start on their first item; the DE strategy combo is overwritten below
        ' from the stored config.
        cboEstrategiaDE.SelectedIndex = 0
        cboConvAG.SelectedIndex = 0
        cboConvDE.SelectedIndex = 0
        cboConvPSO.SelectedIndex = 0
        'Iniciando os parametros DE
        If Vars.ProblemaSMAP.DeConfig Is Nothing Then
            Vars.ProblemaSMAP.DeConfig = New EA.Net.DEConfig
        End If
        txtCR.Text = Vars.ProblemaSMAP.DeConfig.CR.ToString("F2")
        txtF.Text = Vars.ProblemaSMAP.DeConfig.F.ToString("F2")
        txtMaxGenDE.Text = Vars.ProblemaSMAP.DeConfig.MaxGEN.ToString()
        txtPopSizeDE.Text = Vars.ProblemaSMAP.DeConfig.NP.ToString()
        ' The combo items must follow the enum's numeric order, because the index and the enum
        ' value are used interchangeably here and on save.
        cboEstrategiaDE.SelectedIndex = CInt(Vars.ProblemaSMAP.DeConfig.Estrategia)
        chkFlagAutoNP.Checked = Vars.ProblemaSMAP.DeConfig.FlagAutoNP
        ' Setting Checked raises CheckedChanged only when the value changes, so the handler is
        ' called directly to make the population box's Enabled state match the stored flag.
        chkFlagAutoNP_CheckedChanged(New Object(), New EventArgs())


        'Iniciando os parametros do PSO
        If Vars.ProblemaSMAP.PSOConfig Is Nothing Then
            Vars.ProblemaSMAP.PSOConfig = New EA.Net.PSOConfig
        End If
        txtC1PSO.Text = Vars.ProblemaSMAP.PSOConfig.C1.ToString("F2")
        txtC2PSO.Text = Vars.ProblemaSMAP.PSOConfig.C2.ToString("F2")
        txtW.Text = Vars.ProblemaSMAP.PSOConfig.W.ToString("F2")
        txtMaxGenPSO.Text = Vars.ProblemaSMAP.PSOConfig.MaxGEN.ToString()
        txtPopSizePSO.Text = Vars.ProblemaSMAP.PSOConfig.NumeroParticulas.ToString()
        chkFlagAutoPopSizePSO.Checked = Vars.ProblemaSMAP.PSOConfig.FlagAutoNumeroParticulas
        chkFlagAutoPopSizePSO_CheckedChanged(New Object(), New EventArgs())

        'Iniciando os parametros do GA
        If Vars.ProblemaSMAP.GAConfig Is Nothing Then
            Vars.ProblemaSMAP.GAConfig = New EA.Net.GAConfig
        End If
        txtMutacaoGA.Text = Vars.ProblemaSMAP.GAConfig.ProbMutation.ToString("F2")
        txtSelecaoGA.Text = Vars.ProblemaSMAP.GAConfig.ProbCrossover.ToString("F2")
        txtMaxGenGA.Text = Vars.ProblemaSMAP.GAConfig.MaxGEN.ToString()
        txtPopSizeGA.Text = Vars.ProblemaSMAP.GAConfig.PopSize.ToString()
        chkFlagAutoPopSizeGA.Checked = Vars.ProblemaSMAP.GAConfig.FlagAutoPopSize
        chkFlagAutoPopSizeGA_CheckedChanged(New Object(), New EventArgs())

    End Sub

    ''' <summary>
    ''' Walks every nested control and returns False at the first one that has a non-empty error
    ''' text in errorProv, showing that text; returns True if none has an error.
    ''' </summary>
    Public Function Validar(ByVal errorProv As ErrorProvider) As Boolean

        Dim controlList As New List(Of Control)

        EnumerateControls(Me, controlList)

        Dim messages As String = ""
        For Each ctrl As Control In controlList
            If errorProv.GetError(ctrl).Length > 0 Then
                messages = errorProv.GetError(ctrl) + Environment.NewLine
                MessageBox.Show("Please check errors: " + messages, "Warning", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Return False
            End If
        Next

        Return True
    End Function

    ''' <summary>
    ''' Depth-first and recursive: each control is added before its own children, so controls inside
    ''' panels or tab pages are included.
    ''' </summary>
    Private Sub EnumerateControls(ByVal container As Control, ByVal controlCollection As List(Of Control))
        For Each ctrl As Control In container.Controls
            controlCollection.Add(ctrl)
            EnumerateControls(ctrl, controlCollection)
        Next
    End Sub

    Private Sub botOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botOk.Click

        'validando os dados
        Me.ValidateChildren()
        ' ValidateChildren runs the controls' Validating handlers first, so the error texts that
        ' Validar reads are current.
        If Not Me.Validar(errValidator) Then Exit Sub

        'gravando
        'DE
        Vars.ProblemaSMAP.DeConfig.CR = txtCR.Text
        ' Text values are assigned straight to the config properties and converted implicitly to
        ' each property's type.
        Vars.ProblemaSMAP.DeConfig.F = txtF.Text
        Vars.ProblemaSMAP.DeConfig.MaxGEN = txtMaxGenDE.Text
        Vars.ProblemaSMAP.DeConfig.NP = txtPopSizeDE.Text
        Vars.ProblemaSMAP.DeConfig.FlagAutoNP = chkFlagAutoNP.Checked
        Vars.ProblemaSMAP.DeConfig.Estrategia = CType(cboEstrategiaDE.SelectedIndex, EA.Net.Vars.eEstrategiaDE)
        'GA
        Vars.ProblemaSMAP.GAConfig.ProbCrossover = txtSelecaoGA.Text
        Vars.ProblemaSMAP.GAConfig.ProbMutation = txtMutacaoGA.Text
        Vars.ProblemaSMAP.GAConfig.MaxGEN = txtMaxGenGA.Text
        Vars.ProblemaSMAP.GAConfig.PopSize = txtPopSizeGA.Text
        Vars.ProblemaSMAP.GAConfig.FlagAutoPopSize = chkFlagAutoPopSizeGA.Checked
        'PSO
        Vars.ProblemaSMAP.PSOConfig.C1 = txtC1PSO.Text
        Vars.ProblemaSMAP.PSOConfig.C2 = txtC2PSO.Text
        Vars.ProblemaSMAP.PSOConfig.W = txtW.Text
        Vars.ProblemaSMAP.PSOConfig.NumeroParticulas = txtPopSizePSO.Text
        Vars.ProblemaSMAP.PSOConfig.MaxGEN = txtMaxGenPSO.Text
        Vars.ProblemaSMAP.PSOConfig.FlagAutoNumeroParticulas = chkFlagAutoPopSizePSO.Checked
        ' The form closes only after all three configs are written, so the DE, GA and PSO settings
        ' are saved together.
        Me.Close()
    End Sub

    Private Sub botCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botCancel.Click
        Me.Close()
    End Sub

    Private Sub chkFlagAutoNP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFlagAutoNP.CheckedChanged
        ' With automatic NP the box is only disabled; its value is still saved to NP when OK is
        ' pressed.
        If chkFlagAutoNP.Checked Then
            txtPopSizeDE.Enabled = False
        Else
            txtPopSizeDE.Enabled = True
        End If
    End Sub

    Private Sub chkFlagAutoPopSizeGA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFlagAutoPopSizeGA.CheckedChanged

    End Sub

    Private Sub chkFlagAutoPopSizePSO_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFlagAutoPopSizePSO.CheckedChanged

    End Sub
End Class
