<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInfo
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.picClose = New System.Windows.Forms.PictureBox
        Me.picGarneliaLogo = New System.Windows.Forms.PictureBox
        Me.picGarneliaMail = New System.Windows.Forms.PictureBox
        Me.picGarneliaWeb = New System.Windows.Forms.PictureBox
        Me.picRightsEN = New System.Windows.Forms.PictureBox
        Me.lblVersion = New System.Windows.Forms.Label
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGarneliaLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGarneliaMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGarneliaWeb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRightsEN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picClose
        '
        Me.picClose.BackColor = System.Drawing.Color.White
        Me.picClose.Image = My.Resources.Resources.Exit21
        Me.picClose.Location = New System.Drawing.Point(448, 8)
        Me.picClose.Name = "picClose"
        Me.picClose.Size = New System.Drawing.Size(16, 16)
        Me.picClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picClose.TabIndex = 0
        Me.picClose.TabStop = False
        '
        'picGarneliaLogo
        '
        Me.picGarneliaLogo.BackColor = System.Drawing.Color.White
        Me.picGarneliaLogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picGarneliaLogo.Image = My.Resources.Resources.Garnelia_Logo_RGB
        Me.picGarneliaLogo.Location = New System.Drawing.Point(282, 78)
        Me.picGarneliaLogo.Name = "picGarneliaLogo"
        Me.picGarneliaLogo.Size = New System.Drawing.Size(179, 28)
        Me.picGarneliaLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picGarneliaLogo.TabIndex = 1
        Me.picGarneliaLogo.TabStop = False
        '
        'picGarneliaMail
        '
        Me.picGarneliaMail.BackColor = System.Drawing.Color.White
        Me.picGarneliaMail.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picGarneliaMail.Image = My.Resources.Resources.GARNELIA_MAIL
        Me.picGarneliaMail.Location = New System.Drawing.Point(24, 136)
        Me.picGarneliaMail.Name = "picGarneliaMail"
        Me.picGarneliaMail.Size = New System.Drawing.Size(102, 16)
        Me.picGarneliaMail.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picGarneliaMail.TabIndex = 2
        Me.picGarneliaMail.TabStop = False
        '
        'picGarneliaWeb
        '
        Me.picGarneliaWeb.BackColor = System.Drawing.Color.White
        Me.picGarneliaWeb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picGarneliaWeb.Image = My.Resources.Resources.GARNELIA_WEB
        Me.picGarneliaWeb.Location = New System.Drawing.Point(24, 155)
        Me.picGarneliaWeb.Name = "picGarneliaWeb"
        Me.picGarneliaWeb.Size = New System.Drawing.Size(141, 16)
        Me.picGarneliaWeb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picGarneliaWeb.TabIndex = 3
        Me.picGarneliaWeb.TabStop = False
        '
        'picRightsEN
        '
        Me.picRightsEN.BackColor = System.Drawing.Color.White
        Me.picRightsEN.BackgroundImage = My.Resources.Resources.Info_3_unten_Rights_EN_Neu
        Me.picRightsEN.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picRightsEN.ErrorImage = Nothing
        Me.picRightsEN.InitialImage = Nothing
        Me.picRightsEN.Location = New System.Drawing.Point(24, 266)
        Me.picRightsEN.Name = "picRightsEN"
        Me.picRightsEN.Size = New System.Drawing.Size(419, 13)
        Me.picRightsEN.TabIndex = 4
        Me.picRightsEN.TabStop = False
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblVersion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblVersion.Location = New System.Drawing.Point(2, 3)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(60, 13)
        Me.lblVersion.TabIndex = 6
        Me.lblVersion.Text = "Version 2.2"
        '
        'frmInfo
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackgroundImage = My.Resources.Resources.Info_GARNELIA_kleiner
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(471, 282)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.picRightsEN)
        Me.Controls.Add(Me.picGarneliaWeb)
        Me.Controls.Add(Me.picGarneliaMail)
        Me.Controls.Add(Me.picGarneliaLogo)
        Me.Controls.Add(Me.picClose)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frmInfo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmInfo"
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGarneliaLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGarneliaMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGarneliaWeb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRightsEN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picClose As System.Windows.Forms.PictureBox
    Friend WithEvents picGarneliaLogo As System.Windows.Forms.PictureBox
    Friend WithEvents picGarneliaMail As System.Windows.Forms.PictureBox
    Friend WithEvents picGarneliaWeb As System.Windows.Forms.PictureBox
    Friend WithEvents picRightsEN As System.Windows.Forms.PictureBox
    Friend WithEvents lblVersion As System.Windows.Forms.Label
End Class
