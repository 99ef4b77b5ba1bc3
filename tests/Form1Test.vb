Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Tests drive CpuBar3d.Form1 and its About box directly, raising events through reflection and
''' clicking menu items with PerformClick, so no real mouse or menu interaction is needed.
''' </summary>
Public Class Form1Test

    ' Raises a control's or timer's event the way Windows Forms does, through its protected On... method.
    Private Shared Sub Solleva(ByVal oggetto As Object, ByVal evento As String)
        ' Only non-public instance methods are searched, so evento must match a protected handler
        ' such as "Tick" or "MouseEnter"; a wrong name leaves GetMethod returning Nothing and
        ' Invoke throwing.
        oggetto.GetType().GetMethod("On" & evento, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(oggetto, New Object() {EventArgs.Empty})
    End Sub

    ' Starts the program as its Sub Main does, answers the "Avviso" box, then hands the bar to azione.
    Private Shared Function Esegui(ByVal azione As Action(Of CpuBar3d.Form1)) As Boolean
        Dim avviso As Boolean
        ' This Windows Forms timer ticks on the message loop that Run starts, so the handler can
        ' see and close forms while the application is running.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   ' Returning right after closing the box defers azione to a
                                   ' later tick, once "Avviso" is gone; Single throws unless
                                   ' exactly one Form1 is open then.
                                   If f.Text = "Avviso" Then avviso = True : f.Close() : Return
                               Next
                               If avviso Then t.Stop() : azione(Application.OpenForms.OfType(Of CpuBar3d.Form1)().Single())
                           End Sub
        t.Start()
        ' Run blocks until the application exits, so azione must close the bar or the test never
        ' returns.
        Call New CpuBar3d.My.MyApplication().Run(New String() {})
        ' False means no "Avviso" box appeared and azione never ran.
        Return avviso
    End Function

    <Fact>
    Public Sub Avvio_MostraAvvisoPoiBarraEIcona()
        Dim posizione As Point, opacita As Double, inPrimoPiano, iconaVisibile As Boolean
        Assert.True(Esegui(Sub(barra)
                               posizione = barra.Location : opacita = barra.Opacity
                               inPrimoPiano = barra.TopMost : iconaVisibile = barra.NotifyIcon1.Visible
                               barra.Close()
                           End Sub))
        ' The started bar is expected at this fixed location.
        Assert.Equal(New Point(1090, 735), posizione)
        ' Opacity is compared to two decimal places rather than exactly.
        Assert.Equal(0.9, opacita, 2)
        Assert.True(inPrimoPiano)
        Assert.True(iconaVisibile)
    End Sub

    <Fact>
    Public Sub Esci_ChiudeLaBarraETogliLIcona()
        Dim barraChiusa, iconaTolta As Boolean
        Assert.True(Esegui(Sub(barra)
                               ' Handlers are attached before the click, so they observe the close
                               ' and the icon's disposal that Esci triggers.
                               AddHandler barra.FormClosed, Sub() barraChiusa = True
                               AddHandler barra.NotifyIcon1.Disposed, Sub() iconaTolta = True
                               barra.EsciToolStripMenuItem.PerformClick()
                           End Sub))
        Assert.True(barraChiusa)
        Assert.True(iconaTolta)
    End Sub

    <Fact>
    Public Sub Timer1_MostraIlCaricoDellaCpu()
        Using barra As New CpuBar3d.Form1()
            Solleva(barra.Timer1, "Tick")
            Dim fine = Date.Now.AddMilliseconds(500)
            ' Busy-waits rather than sleeping, keeping the CPU loaded between the two ticks so the
            ' second reading is expected to be at least 1.
            Do While Date.Now < fine
            Loop
            Solleva(barra.Timer1, "Tick")
            Assert.InRange(barra.ProgressBar1.Value, 1, 100)
            Assert.Equal(barra.ProgressBar1.Value & "%", barra.lblPercentualeCpuUso.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PassaggioDelMouse_NascondeLaBarraPerUnTick()
        Using barra As New CpuBar3d.Form1()
            ' Each pass relies on the previous Timer2 tick having restored opacity 0.9 and stopped
            ' Timer2.
            For Each sotto As Control In New Control() {barra, barra.ProgressBar1}
                Solleva(sotto, "MouseEnter")
                Assert.Equal(0, barra.Opacity)
                Assert.True(barra.Timer2.Enabled)
                Solleva(barra.Timer2, "Tick")
                Assert.Equal(0.9, barra.Opacity, 2)
                Assert.False(barra.Timer2.Enabled)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub VelocitaDiAggiornamento_CambiaIntervalloTimer1()
        Using barra As New CpuBar3d.Form1()
            ' The speeds map to intervals of 500 (Alta), 1500 (Media) and 3000 (Bassa) ms.
            barra.AltaToolStripMenuItem.PerformClick()
            Assert.Equal(500, barra.Timer1.Interval)
            barra.MediaToolStripMenuItem.PerformClick()
            Assert.Equal(1500, barra.Timer1.Interval)
            barra.BassaToolStripMenuItem.PerformClick()
            Assert.Equal(3000, barra.Timer1.Interval)
        End Using
    End Sub

    <Fact>
    Public Sub SpostaBlocca_SbloccaAlCentroPoiBloccaDovEra()
        Using barra As New CpuBar3d.Form1()
            Dim area = Screen.PrimaryScreen.WorkingArea
            barra.SpostaBarraToolStripMenuItem.PerformClick()
            Assert.Equal(FormBorderStyle.FixedDialog, barra.FormBorderStyle)
            ' Integer division: a 1920×1040 working area places the top-left corner at (960, 520).
            Assert.Equal(New Point(area.Width \ 2, area.Height \ 2), barra.Location)
            barra.Location = New Point(10, 20)
            barra.SpostaBarraToolStripMenuItem.PerformClick()
            Assert.Equal(FormBorderStyle.None, barra.FormBorderStyle)
            Assert.Equal(New Point(10, 20), barra.Location)
        End Using
    End Sub

    <Fact>
    Public Sub InfoSu_MostraNomeEVersioneEOkChiude()
        Using barra As New CpuBar3d.Form1()
            Dim info = CpuBar3d.My.MyProject.Forms.AboutBox1
            Dim mostrato As New List(Of String)
            AddHandler info.VisibleChanged, Sub()
                                                If Not info.Visible Then Return
                                                mostrato.Add(info.LabelProductName.Text & " " & info.LabelVersion.Text)
                                                ' BeginInvoke queues the OK click until after the
                                                ' box is shown, closing it without user input;
                                                ' clicking Info twice checks that it can reopen.
                                                info.BeginInvoke(New Action(AddressOf info.OKButton.PerformClick))
                                            End Sub
            barra.InfoSuToolStripMenuItem.PerformClick()
            barra.InfoSuToolStripMenuItem.PerformClick()
            Dim nome = GetType(CpuBar3d.Form1).Assembly.GetName()
            ' The test expects the title shown to equal the assembly name.
            Dim atteso = nome.Name & " Versione " & nome.Version.ToString
            Assert.Equal({atteso, atteso}, mostrato)
        End Using
    End Sub
End Class
