<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fMain
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fMain))
        Me.Label17 = New System.Windows.Forms.Label
        Me.Couleur = New System.Windows.Forms.PictureBox
        Me.Valeur8 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Valeur2 = New System.Windows.Forms.Label
        Me.Valeur1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Valeur3 = New System.Windows.Forms.Label
        Me.Valeur7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Valeur4 = New System.Windows.Forms.Label
        Me.Valeur6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Valeur5 = New System.Windows.Forms.Label
        Me.TimerAnalyse = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnFermer = New System.Windows.Forms.PictureBox
        Me.btnReduire = New System.Windows.Forms.PictureBox
        Me.btnMenu = New System.Windows.Forms.PictureBox
        Me.TimerDeplacer = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PaletteDeCouleursToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaisirCodesDeCouleursToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.AProposDeCeLogicielToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        CType(Me.Couleur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnFermer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnReduire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(21, 5)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(134, 13)
        Me.Label17.TabIndex = 35
        Me.Label17.Text = "Cool Pix Bar"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Couleur
        '
        Me.Couleur.BackColor = System.Drawing.Color.Transparent
        Me.Couleur.Cursor = System.Windows.Forms.Cursors.Cross
        Me.Couleur.Location = New System.Drawing.Point(20, 40)
        Me.Couleur.Name = "Couleur"
        Me.Couleur.Size = New System.Drawing.Size(176, 49)
        Me.Couleur.TabIndex = 18
        Me.Couleur.TabStop = False
        '
        'Valeur8
        '
        Me.Valeur8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Valeur8.Location = New System.Drawing.Point(112, 218)
        Me.Valeur8.Name = "Valeur8"
        Me.Valeur8.Padding = New System.Windows.Forms.Padding(0, 0, 0, 6)
        Me.Valeur8.Size = New System.Drawing.Size(91, 19)
        Me.Valeur8.TabIndex = 34
        Me.Valeur8.Text = "-"
        Me.ToolTip1.SetToolTip(Me.Valeur8, "Cliquez pour copier la valeur dans le presse-papiers")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 141)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "ARGB"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(112, 205)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(38, 13)
        Me.Label16.TabIndex = 33
        Me.Label16.Text = "CMYK"
        '
        'Valeur2
        '
        Me.Valeur2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Valeur2.Location = New System.Drawing.Point(15, 154)
        Me.Valeur2.Name = "Valeur2"
        Me.Valeur2.Padding = New System.Windows.Forms.Padding(0, 0, 0, 6)
        Me.Valeur2.Size = New System.Drawing.Size(91, 19)
        Me.Valeur2.TabIndex = 20
        Me.Valeur2.Text = "-"
        Me.ToolTip1.SetToolTip(Me.Valeur2, "Cliquez pour copier la valeur dans le presse-papiers")
        '
        'Valeur1
        '
        Me.Valeur1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Valeur1.Location = New System.Drawing.Point(15, 122)
        Me.Valeur1.Name = "Valeur1"
        Me.Valeur1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 6)
        Me.Valeur1.Size = New System.Drawing.Size(91, 19)
        Me.Valeur1.TabIndex = 32
        Me.Valeur1.Text = "-"
        Me.ToolTip1.SetToolTip(Me.Valeur1, "Cliquez pour copier la valeur dans le presse-papiers")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(15, 173)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 13)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "RGB"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(15, 109)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(81, 13)
        Me.Label14.TabIndex = 31
        Me.Label14.Text = "Curseur (X,Y)"
        '
        'Valeur3
        '
        Me.Valeur3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Valeur3.Location = New System.Drawing.Point(15, 186)
        Me.Valeur3.Name = "Valeur3"
        Me.Valeur3.Padding = New System.Windows.Forms.Padding(0, 0, 0, 6)
        Me.Valeur3.Size = New System.Drawing.Size(91, 19)
        Me.Valeur3.TabIndex = 22
        Me.Valeur3.Text = "-"
        Me.ToolTip1.SetToolTip(Me.Valeur3, "Cliquez pour copier la valeur dans le presse-papiers")
        '
        'Valeur7
        '
        Me.Valeur7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Valeur7.Location = New System.Drawing.Point(112, 186)
        Me.Valeur7.Name = "Valeur7"
        Me.Valeur7.Padding = New System.Windows.Forms.Padding(0, 0, 0, 6)
        Me.Valeur7.Size = New System.Drawing.Size(91, 19)
        Me.Valeur7.TabIndex = 30
        Me.Valeur7.Text = "-"
        Me.ToolTip1.SetToolTip(Me.Valeur7, "Cliquez pour copier la valeur dans le presse-papiers")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(15, 205)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 13)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "Décimal"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(112, 173)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(45, 13)
        Me.Label12.TabIndex = 29
        Me.Label12.Text = "HTML2"
        '
        'Valeur4
        '
        Me.Valeur4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Valeur4.Location = New System.Drawing.Point(15, 218)
        Me.Valeur4.Name = "Valeur4"
        Me.Valeur4.Padding = New System.Windows.Forms.Padding(0, 0, 0, 6)
        Me.Valeur4.Size = New System.Drawing.Size(91, 19)
        Me.Valeur4.TabIndex = 24
        Me.Valeur4.Text = "-"
        Me.ToolTip1.SetToolTip(Me.Valeur4, "Cliquez pour copier la valeur dans le presse-papiers")
        '
        'Valeur6
        '
        Me.Valeur6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Valeur6.Location = New System.Drawing.Point(112, 154)
        Me.Valeur6.Name = "Valeur6"
        Me.Valeur6.Padding = New System.Windows.Forms.Padding(0, 0, 0, 6)
        Me.Valeur6.Size = New System.Drawing.Size(91, 19)
        Me.Valeur6.TabIndex = 28
        Me.Valeur6.Text = "-"
        Me.ToolTip1.SetToolTip(Me.Valeur6, "Cliquez pour copier la valeur dans le presse-papiers")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(112, 109)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 13)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "Hexadécimal"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(112, 141)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(38, 13)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "HTML"
        '
        'Valeur5
        '
        Me.Valeur5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Valeur5.Location = New System.Drawing.Point(112, 122)
        Me.Valeur5.Name = "Valeur5"
        Me.Valeur5.Padding = New System.Windows.Forms.Padding(0, 0, 0, 6)
        Me.Valeur5.Size = New System.Drawing.Size(91, 19)
        Me.Valeur5.TabIndex = 26
        Me.Valeur5.Text = "-"
        Me.ToolTip1.SetToolTip(Me.Valeur5, "Cliquez pour copier la valeur dans le presse-papiers")
        '
        'TimerAnalyse
        '
        Me.TimerAnalyse.Interval = 10
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 0
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.BackColor = System.Drawing.Color.White
        Me.ToolTip1.InitialDelay = 0
        Me.ToolTip1.ReshowDelay = 0
        '
        'btnFermer
        '
        Me.btnFermer.BackColor = System.Drawing.Color.Transparent
        Me.btnFermer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFermer.Location = New System.Drawing.Point(195, 4)
        Me.btnFermer.Name = "btnFermer"
        Me.btnFermer.Size = New System.Drawing.Size(16, 16)
        Me.btnFermer.TabIndex = 36
        Me.btnFermer.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnFermer, "Quitter")
        '
        'btnReduire
        '
        Me.btnReduire.BackColor = System.Drawing.Color.Transparent
        Me.btnReduire.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReduire.Location = New System.Drawing.Point(177, 4)
        Me.btnReduire.Name = "btnReduire"
        Me.btnReduire.Size = New System.Drawing.Size(16, 16)
        Me.btnReduire.TabIndex = 37
        Me.btnReduire.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnReduire, "Réduire")
        '
        'btnMenu
        '
        Me.btnMenu.BackColor = System.Drawing.Color.Transparent
        Me.btnMenu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMenu.Location = New System.Drawing.Point(159, 4)
        Me.btnMenu.Name = "btnMenu"
        Me.btnMenu.Size = New System.Drawing.Size(16, 16)
        Me.btnMenu.TabIndex = 38
        Me.btnMenu.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnMenu, "Menu")
        '
        'TimerDeplacer
        '
        Me.TimerDeplacer.Interval = 10
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PaletteDeCouleursToolStripMenuItem, Me.SaisirCodesDeCouleursToolStripMenuItem, Me.ToolStripSeparator1, Me.AProposDeCeLogicielToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.ShowImageMargin = False
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(164, 76)
        '
        'PaletteDeCouleursToolStripMenuItem
        '
        Me.PaletteDeCouleursToolStripMenuItem.Name = "PaletteDeCouleursToolStripMenuItem"
        Me.PaletteDeCouleursToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.PaletteDeCouleursToolStripMenuItem.Text = "Palette de couleurs"
        '
        'SaisirCodesDeCouleursToolStripMenuItem
        '
        Me.SaisirCodesDeCouleursToolStripMenuItem.Name = "SaisirCodesDeCouleursToolStripMenuItem"
        Me.SaisirCodesDeCouleursToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.SaisirCodesDeCouleursToolStripMenuItem.Text = "Saisir codes de couleurs"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(160, 6)
        '
        'AProposDeCeLogicielToolStripMenuItem
        '
        Me.AProposDeCeLogicielToolStripMenuItem.Name = "AProposDeCeLogicielToolStripMenuItem"
        Me.AProposDeCeLogicielToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.AProposDeCeLogicielToolStripMenuItem.Text = "A propos de ce logiciel"
        '
        'fMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(216, 248)
        Me.Controls.Add(Me.btnMenu)
        Me.Controls.Add(Me.btnReduire)
        Me.Controls.Add(Me.btnFermer)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Couleur)
        Me.Controls.Add(Me.Valeur8)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Valeur2)
        Me.Controls.Add(Me.Valeur1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Valeur3)
        Me.Controls.Add(Me.Valeur7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Valeur4)
        Me.Controls.Add(Me.Valeur6)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Valeur5)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "fMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cool Pix Bar"
        CType(Me.Couleur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnFermer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnReduire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Couleur As System.Windows.Forms.PictureBox
    Friend WithEvents Valeur8 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Valeur2 As System.Windows.Forms.Label
    Friend WithEvents Valeur1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Valeur3 As System.Windows.Forms.Label
    Friend WithEvents Valeur7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Valeur4 As System.Windows.Forms.Label
    Friend WithEvents Valeur6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Valeur5 As System.Windows.Forms.Label
    Friend WithEvents TimerAnalyse As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnFermer As System.Windows.Forms.PictureBox
    Friend WithEvents btnReduire As System.Windows.Forms.PictureBox
    Friend WithEvents btnMenu As System.Windows.Forms.PictureBox
    Friend WithEvents TimerDeplacer As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PaletteDeCouleursToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaisirCodesDeCouleursToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AProposDeCeLogicielToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
