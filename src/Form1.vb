' Shows total CPU usage as a bar and a percentage label in a small window, refreshed on every
' Timer1 tick. The refresh interval comes from three menu choices. Moving the mouse over the form
' or its bar makes the window fully transparent, and Timer2 brings it back after one tick. A menu
' entry switches between a framed, movable window and a borderless, fixed one.
Imports System.Diagnostics
Imports System.Drawing
Imports System.Windows.Forms

Public Class Form1
    ''' <summary>
    ''' The counter covers all processors together. It is kept for the form's lifetime because each
    ''' NextValue reports the average since the previous call.
    ''' </summary>
    Private PercentualeCpu As New PerformanceCounter("Processor", "% Processor Time", "_Total")
    Private PercentualeCpuIntera As Integer

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Start()
        MessageBox.Show("La barra di questa applicazione verrà posizionata automaticamente sopra la taskbar in basso a destra, essendo stata configurata per una risoluzione di 1280 * 800 è possibile che non venga visualizzata!!! Per visualizzarla basta selezionare nel menù contestuale dell'icona relativa al programma nella taskbar, la voce Sposta/Blocca barra, la barra verrà posizionata automaticamente all'incirca nella metà della propria risoluzione desktop, spostarla e quindi bloccarla nuovamente. La barra sarà sempre in primo piano, per nasconderla temporaneamente basta portarsi sopra di essa con il mouse e verrà ripristinata automaticamente dopo 3 secondi!!!.", "Avviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The first NextValue on a new counter reads 0, so the first tick shows 0%. The Single
        ' is rounded to a whole Integer.
        Me.PercentualeCpuIntera = PercentualeCpu.NextValue
        ' The bar and the label both read the same rounded value, so they always agree.
        ProgressBar1.Value = PercentualeCpuIntera
        lblPercentualeCpuUso.Text = Me.PercentualeCpuIntera.ToString & "%"
    End Sub

#Region "Timer Jump (Ricomparsa della barra)"
    Private Sub Form1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseEnter
        ' Opacity 0 hides the window, and Timer2's tick restores it.
        Me.Opacity = 0
        Timer2.Start()
    End Sub

    Private Sub ProgressBar1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProgressBar1.MouseEnter
        Me.Opacity = 0
        Timer2.Start()
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Me.Opacity = 0.9
        ' Stopping the timer here makes the reappearance happen once per hide instead of
        ' repeating.
        Timer2.Stop()
    End Sub
#End Region

    Private Sub AltaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AltaToolStripMenuItem.Click
        ' The interval also sets how long a span each NextValue averages over, because the counter
        ' compares against the previous tick's sample.
        Timer1.Interval = 500
    End Sub

    Private Sub MediaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MediaToolStripMenuItem.Click
        Timer1.Interval = 1500
    End Sub

    Private Sub BassaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BassaToolStripMenuItem.Click
        Timer1.Interval = 3000
    End Sub

    Private Sub SpostaBarraToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpostaBarraToolStripMenuItem.Click
        ' A borderless window counts as locked, so this gives it a frame that can be dragged.
        If FormBorderStyle = Windows.Forms.FormBorderStyle.None Then
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
            Dim largSchermo, altSchermo As Integer
            Dim PosizioneCentro As Point
            altSchermo = My.Computer.Screen.WorkingArea.Height
            largSchermo = My.Computer.Screen.WorkingArea.Width
            ' The Integer division yields a Double that is rounded back. A 1280-wide area gives
            ' 640. This places the window's top-left corner, not its middle, at the centre of the
            ' working area.
            PosizioneCentro.X = largSchermo / 2
            PosizioneCentro.Y = altSchermo / 2
            Me.Location = PosizioneCentro

        Else
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        End If
    End Sub

    Private Sub EsciToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EsciToolStripMenuItem.Click
        Close()
    End Sub

    Private Sub InfoSuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoSuToolStripMenuItem.Click
        AboutBox1.ShowDialog()
    End Sub
End Class
