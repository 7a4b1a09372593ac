<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMAIN
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMAIN))
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.EventLog1 = New System.Diagnostics.EventLog()
        Me.PanelBottom = New System.Windows.Forms.Panel()
        Me.cmdIndietro = New System.Windows.Forms.Button()
        Me.cmdAvanti = New System.Windows.Forms.Button()
        Me.LabelTempoTrascorso = New System.Windows.Forms.Label()
        Me.PanelStart = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.EventLog1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBottom.SuspendLayout()
        Me.PanelStart.SuspendLayout()
        Me.SuspendLayout()
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(32, 129)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(406, 16)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 1
        Me.ProgressBar1.Visible = False
        '
        'EventLog1
        '
        Me.EventLog1.Log = "Application"
        Me.EventLog1.SynchronizingObject = Me
        '
        'PanelBottom
        '
        Me.PanelBottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.PanelBottom.Controls.Add(Me.cmdIndietro)
        Me.PanelBottom.Controls.Add(Me.cmdAvanti)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 202)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Size = New System.Drawing.Size(466, 50)
        Me.PanelBottom.TabIndex = 6
        '
        'cmdIndietro
        '
        Me.cmdIndietro.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdIndietro.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdIndietro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdIndietro.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmdIndietro.Location = New System.Drawing.Point(12, 11)
        Me.cmdIndietro.Name = "cmdIndietro"
        Me.cmdIndietro.Size = New System.Drawing.Size(87, 31)
        Me.cmdIndietro.TabIndex = 1
        Me.cmdIndietro.Text = "&ANNULLA"
        Me.cmdIndietro.UseVisualStyleBackColor = True
        Me.cmdIndietro.Visible = False
        '
        'cmdAvanti
        '
        Me.cmdAvanti.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAvanti.Enabled = False
        Me.cmdAvanti.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdAvanti.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAvanti.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmdAvanti.Location = New System.Drawing.Point(367, 11)
        Me.cmdAvanti.Name = "cmdAvanti"
        Me.cmdAvanti.Size = New System.Drawing.Size(87, 31)
        Me.cmdAvanti.TabIndex = 0
        Me.cmdAvanti.Text = "&AVANTI"
        Me.cmdAvanti.UseVisualStyleBackColor = True
        '
        'LabelTempoTrascorso
        '
        Me.LabelTempoTrascorso.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LabelTempoTrascorso.AutoSize = True
        Me.LabelTempoTrascorso.BackColor = System.Drawing.Color.Transparent
        Me.LabelTempoTrascorso.Location = New System.Drawing.Point(186, 150)
        Me.LabelTempoTrascorso.Name = "LabelTempoTrascorso"
        Me.LabelTempoTrascorso.Size = New System.Drawing.Size(94, 13)
        Me.LabelTempoTrascorso.TabIndex = 57
        Me.LabelTempoTrascorso.Text = "Tempo trascorso:"
        '
        'PanelStart
        '
        Me.PanelStart.BackColor = System.Drawing.Color.White
        Me.PanelStart.Controls.Add(Me.ProgressBar1)
        Me.PanelStart.Controls.Add(Me.Label2)
        Me.PanelStart.Controls.Add(Me.Label1)
        Me.PanelStart.Controls.Add(Me.LabelTempoTrascorso)
        Me.PanelStart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelStart.Location = New System.Drawing.Point(0, 0)
        Me.PanelStart.Name = "PanelStart"
        Me.PanelStart.Size = New System.Drawing.Size(466, 202)
        Me.PanelStart.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label2.Location = New System.Drawing.Point(21, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(426, 64)
        Me.Label2.TabIndex = 57
        Me.Label2.Text = "Al termine del download premi il tasto 'AVANTI' per procedere con l'installazione" &
    ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 16.0!)
        Me.Label1.Location = New System.Drawing.Point(20, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(339, 30)
        Me.Label1.TabIndex = 57
        Me.Label1.Text = "Download di TRAVILOG 8 in corso"
        '
        'frmMAIN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(466, 252)
        Me.Controls.Add(Me.PanelStart)
        Me.Controls.Add(Me.PanelBottom)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMAIN"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Scarica il software..."
        CType(Me.EventLog1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBottom.ResumeLayout(False)
        Me.PanelStart.ResumeLayout(False)
        Me.PanelStart.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents EventLog1 As System.Diagnostics.EventLog
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents LabelTempoTrascorso As System.Windows.Forms.Label
    Friend WithEvents cmdIndietro As System.Windows.Forms.Button
    Friend WithEvents cmdAvanti As System.Windows.Forms.Button
    Friend WithEvents PanelStart As System.Windows.Forms.Panel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
