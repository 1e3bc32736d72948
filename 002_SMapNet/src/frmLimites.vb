''' <summary>
''' Lets the user edit minimum and maximum bounds for seven parameters held on the shared
''' Vars.ProblemaSMAP object, using a two-column grid with one row per parameter. On load, each Min
''' value goes into column 1 and each Max into column 2, in a fixed row order from 0 to 6. Clicking
''' OK copies the same cells back in the same order, marks the problem as altered and closes the
''' form.
''' </summary>
Public Class frmLimites

    ''' <summary>
    ''' Column 1 holds the minimum and column 2 the maximum. For example, row 4 pairs MinKkt and
    ''' MaxKkt.
    ''' </summary>
    Private Sub frmLimites_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        gridLimites_Sheet1.Cells(0, 1).Value = Vars.ProblemaSMAP.MinSaturacao
        gridLimites_Sheet1.Cells(0, 2).Value = Vars.ProblemaSMAP.MaxSaturacao

        gridLimites_Sheet1.Cells(1, 1).Value = Vars.ProblemaSMAP.MinPes
        gridLimites_Sheet1.Cells(1, 2).Value = Vars.ProblemaSMAP.MaxPes

        gridLimites_Sheet1.Cells(2, 1).Value = Vars.ProblemaSMAP.MinCrec
        gridLimites_Sheet1.Cells(2, 2).Value = Vars.ProblemaSMAP.MaxCrec

        gridLimites_Sheet1.Cells(3, 1).Value = Vars.ProblemaSMAP.MinECoef
        gridLimites_Sheet1.Cells(3, 2).Value = Vars.ProblemaSMAP.MaxECoef

        gridLimites_Sheet1.Cells(4, 1).Value = Vars.ProblemaSMAP.MinKkt
        gridLimites_Sheet1.Cells(4, 2).Value = Vars.ProblemaSMAP.MaxKkt

        gridLimites_Sheet1.Cells(5, 1).Value = Vars.ProblemaSMAP.MinK2t
        gridLimites_Sheet1.Cells(5, 2).Value = Vars.ProblemaSMAP.MaxK2t

        gridLimites_Sheet1.Cells(6, 1).Value = Vars.ProblemaSMAP.MinTC
        gridLimites_Sheet1.Cells(6, 2).Value = Vars.ProblemaSMAP.MaxTC

    End Sub

    Private Sub botOk_Click(sender As Object, e As EventArgs) Handles botOk.Click

        ' Uses exactly the same row and column mapping as the load handler. Adding or reordering a
        ' parameter means changing both methods together.
        Vars.ProblemaSMAP.MinSaturacao = gridLimites_Sheet1.Cells(0, 1).Value
        Vars.ProblemaSMAP.MaxSaturacao = gridLimites_Sheet1.Cells(0, 2).Value

        Vars.ProblemaSMAP.MinPes = gridLimites_Sheet1.Cells(1, 1).Value
        Vars.ProblemaSMAP.MaxPes = gridLimites_Sheet1.Cells(1, 2).Value

        Vars.ProblemaSMAP.MinCrec = gridLimites_Sheet1.Cells(2, 1).Value
        Vars.ProblemaSMAP.MaxCrec = gridLimites_Sheet1.Cells(2, 2).Value

        Vars.ProblemaSMAP.MinECoef = gridLimites_Sheet1.Cells(3, 1).Value
        Vars.ProblemaSMAP.MaxECoef = gridLimites_Sheet1.Cells(3, 2).Value

        Vars.ProblemaSMAP.MinKkt = gridLimites_Sheet1.Cells(4, 1).Value
        Vars.ProblemaSMAP.MaxKkt = gridLimites_Sheet1.Cells(4, 2).Value

        Vars.ProblemaSMAP.MinK2t = gridLimites_Sheet1.Cells(5, 1).Value
        Vars.ProblemaSMAP.MaxK2t = gridLimites_Sheet1.Cells(5, 2).Value

        Vars.ProblemaSMAP.MinTC = gridLimites_Sheet1.Cells(6, 1).Value
        Vars.ProblemaSMAP.MaxTC = gridLimites_Sheet1.Cells(6, 2).Value

        ' Sets the flag after all fourteen bounds are written, so other code can see the problem's
        ' limits were edited.
        Vars.ProblemaSMAP.Alterado = True

        Me.Close()

    End Sub
End Class
