<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbout))
        Me.picUWO = New System.Windows.Forms.PictureBox()
        Me.hdrAbout = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.botOk = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lnkSimo = New System.Windows.Forms.LinkLabel()
        CType(Me.picUWO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picUWO
        '
        resources.ApplyResources(Me.picUWO, "picUWO")
        Me.picUWO.Name = "picUWO"
        Me.picUWO.TabStop = False
        '
        'hdrAbout
        '
        resources.ApplyResources(Me.hdrAbout, "hdrAbout")
        Me.hdrAbout.Name = "hdrAbout"
        Me.hdrAbout.Values.Description = resources.GetString("hdrAbout.Values.Description")
        Me.hdrAbout.Values.Heading = resources.GetString("hdrAbout.Values.Heading")
        Me.hdrAbout.Values.Image = My.Resources.Resources.About
        Me.hdrAbout.Values.ImageTransparentColor = CType(resources.GetObject("hdrAbout.Values.ImageTransparentColor"), System.Drawing.Color)
        '
        'KryptonLabel1
        '
        resources.ApplyResources(Me.KryptonLabel1, "KryptonLabel1")
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Values.ExtraText = resources.GetString("KryptonLabel1.Values.ExtraText")
        Me.KryptonLabel1.Values.ImageTransparentColor = CType(resources.GetObject("KryptonLabel1.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.KryptonLabel1.Values.Text = resources.GetString("KryptonLabel1.Values.Text")
        '
        'KryptonLabel2
        '
        resources.ApplyResources(Me.KryptonLabel2, "KryptonLabel2")
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Values.ExtraText = resources.GetString("KryptonLabel2.Values.ExtraText")
        Me.KryptonLabel2.Values.ImageTransparentColor = CType(resources.GetObject("KryptonLabel2.Values.ImageTransparentColor"), System.Drawing.Color)
        Me.KryptonLabel2.Values.Text = resources.GetString("KryptonLabel2.Values.Text")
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
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'lnkSimo
        '
        resources.ApplyResources(Me.lnkSimo, "lnkSimo")
        Me.lnkSimo.Name = "lnkSimo"
        Me.lnkSimo.TabStop = True
        '
        'frmAbout
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ControlBox = False
        Me.Controls.Add(Me.lnkSimo)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.botOk)
        Me.Controls.Add(Me.KryptonLabel2)
        Me.Controls.Add(Me.KryptonLabel1)
        Me.Controls.Add(Me.hdrAbout)
        Me.Controls.Add(Me.picUWO)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.ShowInTaskbar = False
        CType(Me.picUWO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picUWO As System.Windows.Forms.PictureBox
    Friend WithEvents hdrAbout As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents botOk As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lnkSimo As System.Windows.Forms.LinkLabel

End Class
