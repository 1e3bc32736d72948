<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHelp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHelp))
        Me.hdrAbout = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.lblAutors = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.botOk = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.lnkLopesetal = New System.Windows.Forms.LinkLabel()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.SuspendLayout()
        '
        'hdrAbout
        '
        resources.ApplyResources(Me.hdrAbout, "hdrAbout")
        Me.hdrAbout.Name = "hdrAbout"
        Me.hdrAbout.Values.Description = resources.GetString("hdrAbout.Values.Description")
        Me.hdrAbout.Values.Heading = resources.GetString("hdrAbout.Values.Heading")
        Me.hdrAbout.Values.Image = My.Resources.Resources.Help
        '
        'lblAutors
        '
        resources.ApplyResources(Me.lblAutors, "lblAutors")
        Me.lblAutors.Name = "lblAutors"
        Me.lblAutors.Values.Text = resources.GetString("lblAutors.Values.Text")
        '
        'botOk
        '
        resources.ApplyResources(Me.botOk, "botOk")
        Me.botOk.Name = "botOk"
        Me.botOk.Values.Image = My.Resources.Resources.Ok
        Me.botOk.Values.Text = resources.GetString("botOk.Values.Text")
        '
        'lnkLopesetal
        '
        resources.ApplyResources(Me.lnkLopesetal, "lnkLopesetal")
        Me.lnkLopesetal.Name = "lnkLopesetal"
        Me.lnkLopesetal.TabStop = true
        '
        'KryptonLabel1
        '
        resources.ApplyResources(Me.KryptonLabel1, "KryptonLabel1")
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Values.Text = resources.GetString("KryptonLabel1.Values.Text")
        '
        'frmHelp
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ControlBox = false
        Me.Controls.Add(Me.KryptonLabel1)
        Me.Controls.Add(Me.lnkLopesetal)
        Me.Controls.Add(Me.botOk)
        Me.Controls.Add(Me.lblAutors)
        Me.Controls.Add(Me.hdrAbout)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "frmHelp"
        Me.ShowInTaskbar = false
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents hdrAbout As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents lblAutors As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents botOk As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents lnkLopesetal As System.Windows.Forms.LinkLabel
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
End Class
