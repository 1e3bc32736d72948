<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmResults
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmResults))
        Me.Gcui1 = New EA.Net.GCUI()
        Me.SuspendLayout()
        '
        'Gcui1
        '
        Me.Gcui1.ArrayFO = Nothing
        Me.Gcui1.BackColor = System.Drawing.Color.Transparent
        Me.Gcui1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Gcui1.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gcui1.Location = New System.Drawing.Point(0, 0)
        Me.Gcui1.Name = "Gcui1"
        Me.Gcui1.Result = Nothing
        Me.Gcui1.Results = Nothing
        Me.Gcui1.Size = New System.Drawing.Size(629, 500)
        Me.Gcui1.TabIndex = 0
        '
        'frmResults
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(629, 500)
        Me.Controls.Add(Me.Gcui1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmResults"
        Me.Text = "Results"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Gcui1 As EA.Net.GCUI
End Class
