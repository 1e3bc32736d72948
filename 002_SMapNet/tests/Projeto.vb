Imports SMap.Net

''' <summary>
''' A new project as the program makes it, for the given time step.
''' </summary>
Friend Module Projeto
    Friend Function Novo(tipo As Vars.eTipoModelo, Optional numeroPeriodos As Integer = 24) As SmapBase
        Vars.ProblemaSMAP = New SmapBase()
        Vars.ProblemaSMAP.TipoModelo = tipo
        Vars.ProblemaSMAP.CriaNovo()
        Vars.AlteraNumeroPeriodos(numeroPeriodos, Vars.ProblemaSMAP)
        Return Vars.ProblemaSMAP
    End Function

    ''' <summary>
    ''' A control of the form by its name, where the form keeps it private.
    ''' </summary>
    Friend Function Controle(Of T As Control)(frm As Form, nome As String) As T
        Return CType(frm.Controls.Find(nome, True)(0), T)
    End Function

    ''' <summary>
    ''' Shows the form, runs the action on it and closes it.
    ''' </summary>
    Friend Sub ComForm(Of T As {Form, New})(acao As Action(Of T))
        Dim frm As New T()
        frm.Show()
        Application.DoEvents()
        Try
            acao(frm)
        Finally
            If Not frm.IsDisposed Then frm.Close()
            Application.DoEvents()
        End Try
    End Sub

    ''' <summary>
    ''' Opens the main window as the program starts it, with no project yet, and puts the
    ''' language back afterwards.
    ''' </summary>
    Friend Sub ComJanelaPrincipal(acao As Action(Of frmSmap))
        Vars.ProblemaSMAP = Nothing
        Dim cultura = Threading.Thread.CurrentThread.CurrentUICulture
        Try
            ComForm(acao)
        Finally
            Threading.Thread.CurrentThread.CurrentUICulture = cultura
        End Try
    End Sub

    ''' <summary>
    ''' Runs the action, answering each dialog it opens with the next of the answers, and Cancel
    ''' once they run out. Returns the number of dialogs answered.
    ''' </summary>
    Friend Function ComRespostas(respostas As DialogResult(), acao As Action) As Integer
        Dim respondidos = 0
        Dim relogio As New Timer() With {.Interval = 100}
        AddHandler relogio.Tick,
            Sub()
                For Each dialogo In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                    dialogo.DialogResult = If(respondidos < respostas.Length, respostas(respondidos), DialogResult.Cancel)
                    respondidos += 1
                Next
            End Sub
        relogio.Start()
        Try
            acao()
        Finally
            relogio.Dispose()
        End Try
        Return respondidos
    End Function
End Module
