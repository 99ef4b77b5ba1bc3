<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
                ' Mono's NotifyIcon does not join the container it is given: dispose it here, or its
                ' finalizer hangs or crashes the exit.
                NotifyIcon1.Dispose()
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.VelocitàDiAggiornamentoDatiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AltaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MediaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BassaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpostaBarraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InfoSuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EsciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblPercentualeCpuUso = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.AltaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MediaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BassaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpacitàBarraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.SystemColors.Control
        Me.ProgressBar1.Cursor = System.Windows.Forms.Cursors.AppStarting
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 0)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(190, 34)
        Me.ProgressBar1.TabIndex = 0
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "CpuBar3d"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VelocitàDiAggiornamentoDatiToolStripMenuItem, Me.SpostaBarraToolStripMenuItem, Me.InfoSuToolStripMenuItem, Me.EsciToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(238, 92)
        '
        'VelocitàDiAggiornamentoDatiToolStripMenuItem
        '
        Me.VelocitàDiAggiornamentoDatiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AltaToolStripMenuItem, Me.MediaToolStripMenuItem, Me.BassaToolStripMenuItem})
        Me.VelocitàDiAggiornamentoDatiToolStripMenuItem.Name = "VelocitàDiAggiornamentoDatiToolStripMenuItem"
        Me.VelocitàDiAggiornamentoDatiToolStripMenuItem.Size = New System.Drawing.Size(237, 22)
        Me.VelocitàDiAggiornamentoDatiToolStripMenuItem.Text = "Velocità di aggiornamento dati"
        '
        'AltaToolStripMenuItem
        '
        Me.AltaToolStripMenuItem.Name = "AltaToolStripMenuItem"
        Me.AltaToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.AltaToolStripMenuItem.Text = "Alta (0,5 s)"
        '
        'MediaToolStripMenuItem
        '
        Me.MediaToolStripMenuItem.Name = "MediaToolStripMenuItem"
        Me.MediaToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.MediaToolStripMenuItem.Text = "Media (1,5 s)"
        '
        'BassaToolStripMenuItem
        '
        Me.BassaToolStripMenuItem.Name = "BassaToolStripMenuItem"
        Me.BassaToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.BassaToolStripMenuItem.Text = "Bassa (3 s)"
        '
        'SpostaBarraToolStripMenuItem
        '
        Me.SpostaBarraToolStripMenuItem.Name = "SpostaBarraToolStripMenuItem"
        Me.SpostaBarraToolStripMenuItem.Size = New System.Drawing.Size(237, 22)
        Me.SpostaBarraToolStripMenuItem.Text = "Sposta/Blocca barra"
        '
        'InfoSuToolStripMenuItem
        '
        Me.InfoSuToolStripMenuItem.Name = "InfoSuToolStripMenuItem"
        Me.InfoSuToolStripMenuItem.Size = New System.Drawing.Size(237, 22)
        Me.InfoSuToolStripMenuItem.Text = "Info su... CpuBar3d"
        '
        'EsciToolStripMenuItem
        '
        Me.EsciToolStripMenuItem.Name = "EsciToolStripMenuItem"
        Me.EsciToolStripMenuItem.Size = New System.Drawing.Size(237, 22)
        Me.EsciToolStripMenuItem.Text = "Esci"
        '
        'lblPercentualeCpuUso
        '
        Me.lblPercentualeCpuUso.AutoSize = True
        Me.lblPercentualeCpuUso.BackColor = System.Drawing.Color.LightGray
        Me.lblPercentualeCpuUso.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPercentualeCpuUso.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblPercentualeCpuUso.Location = New System.Drawing.Point(78, 9)
        Me.lblPercentualeCpuUso.Name = "lblPercentualeCpuUso"
        Me.lblPercentualeCpuUso.Size = New System.Drawing.Size(43, 15)
        Me.lblPercentualeCpuUso.TabIndex = 1
        Me.lblPercentualeCpuUso.Text = "100%"
        '
        'Timer2
        '
        Me.Timer2.Interval = 3000
        '
        'AltaToolStripMenuItem1
        '
        Me.AltaToolStripMenuItem1.Name = "AltaToolStripMenuItem1"
        Me.AltaToolStripMenuItem1.Size = New System.Drawing.Size(107, 22)
        Me.AltaToolStripMenuItem1.Text = "Alta"
        '
        'MediaToolStripMenuItem1
        '
        Me.MediaToolStripMenuItem1.Name = "MediaToolStripMenuItem1"
        Me.MediaToolStripMenuItem1.Size = New System.Drawing.Size(107, 22)
        Me.MediaToolStripMenuItem1.Text = "Media"
        '
        'BassaToolStripMenuItem1
        '
        Me.BassaToolStripMenuItem1.Name = "BassaToolStripMenuItem1"
        Me.BassaToolStripMenuItem1.Size = New System.Drawing.Size(107, 22)
        Me.BassaToolStripMenuItem1.Text = "Bassa"
        '
        'OpacitàBarraToolStripMenuItem
        '
        Me.OpacitàBarraToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AltaToolStripMenuItem1, Me.MediaToolStripMenuItem1, Me.BassaToolStripMenuItem1})
        Me.OpacitàBarraToolStripMenuItem.Name = "OpacitàBarraToolStripMenuItem"
        Me.OpacitàBarraToolStripMenuItem.Size = New System.Drawing.Size(237, 22)
        Me.OpacitàBarraToolStripMenuItem.Text = "Trasparenza barra"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(191, 31)
        Me.Controls.Add(Me.lblPercentualeCpuUso)
        Me.Controls.Add(Me.ProgressBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(1090, 735)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.Opacity = 0.9
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "CpuBar3d"
        Me.TopMost = True
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents lblPercentualeCpuUso As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents VelocitàDiAggiornamentoDatiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AltaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MediaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BassaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpostaBarraToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InfoSuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EsciToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AltaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MediaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BassaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpacitàBarraToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
