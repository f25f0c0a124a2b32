Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs under Xvfb (README): the forms are the program's default instances, and their
''' handlers are reached through the events the controls raise.
''' </summary>
Public Class TestsCoolPixBar
    Implements IDisposable

    ''' <summary>
    ''' Setting an entry of My.Forms to Nothing disposes that form, and the next read creates a new
    ''' default instance.
    ''' </summary>
    Private ReadOnly vForms As Cool_Pix_Bar.My.MyProject.MyForms = Cool_Pix_Bar.My.MyProject.Forms
    ''' <summary>
    ''' Colour windows, timers and listeners made during a test. Dispose releases each of them once
    ''' the test ends.
    ''' </summary>
    Private vAutres As New List(Of IDisposable)

    ''' <summary>
    ''' Resets the default fMain so each test starts from a fresh form. It then pumps messages for
    ''' 100 ms so Load and the first painting have run.
    ''' </summary>
    Private Function fnMain() As fMain
        vForms.fMain = Nothing
        vForms.fMain.Show()
        fnAttendre(100)
        Return vForms.fMain
    End Function

    ''' <summary>
    ''' xUnit calls this after each test. Each added window, timer and listener is disposed here, so
    ''' nothing from one test reaches the next.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        vForms.fMain = Nothing
        For Each vAutre As IDisposable In vAutres
            vAutre.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Keeps the message queue running until the deadline, so timers, painting and handlers run on
    ''' this thread. Sleeping 10 ms between passes avoids a busy spin.
    ''' </summary>
    Private Sub fnAttendre(ByVal vMs As Integer)
        Dim vFin As Date = Now.AddMilliseconds(vMs)
        Do While Now < vFin
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Raises a control's own OnClick, OnMouseDown or OnMouseUp.</summary>
    Private Sub fnEvenement(ByVal vControle As Control, ByVal vNom As String)
        ' OnClick takes plain EventArgs. Any other name gets a left-button single-click
        ' MouseEventArgs at (0,0). Invoke dispatches virtually, so a control's override runs.
        Dim vArgs As EventArgs = EventArgs.Empty
        If vNom <> "OnClick" Then vArgs = New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)
        GetType(Control).GetMethod(vNom, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(vControle, New Object() {vArgs})
    End Sub

    ''' <summary>A borderless window of one colour, at a known place on the screen.</summary>
    Private Sub fnFenetreCouleur(ByVal vCouleur As Color, ByVal vZone As Rectangle)
        ' Manual placement keeps the bounds set below. Having no border lets the colour fill the
        ' whole rectangle.
        Dim vForm As New Form With {.FormBorderStyle = FormBorderStyle.None, .StartPosition = FormStartPosition.Manual, .BackColor = vCouleur, .ShowInTaskbar = False}
        vForm.Show()
        vForm.Bounds = vZone
        vAutres.Add(vForm)
        ' Gives the window time to paint before the screen is read.
        fnAttendre(300)
    End Sub

    ''' <summary>Runs vAction on each modal dialog that shows during the test.</summary>
    Private Sub fnPendantDialogue(ByVal vAction As Action(Of Form))
        ' ShowDialog runs its own message loop, so this timer still ticks while the call that
        ' opened the dialog is blocked. The action can therefore run on the dialog. The timer
        ' keeps going, so it reaches later dialogs too.
        Dim vTimer As New Timer With {.Interval = 200}
        vAutres.Add(vTimer)
        AddHandler vTimer.Tick, Sub()
                                    For Each vDialogue As Form In Application.OpenForms
                                        If vDialogue.Modal And vDialogue.Visible Then
                                            vAction(vDialogue)
                                            ' Acts on at most one dialog per tick. A dialog the
                                            ' action leaves open is handled again on the next
                                            ' tick.
                                            Exit Sub
                                        End If
                                    Next
                                End Sub
        vTimer.Start()
    End Sub

    ''' <summary>Answers each request with vReponse and notes the paths asked.</summary>
    Private Sub fnServeur(ByVal vReponse As String, ByVal vDemandes As List(Of String))
        ' Listens on loopback port 48123. Each request gets the same body, and its path is
        ' recorded.
        Dim vServeur As New Net.HttpListener
        vServeur.Prefixes.Add("http://127.0.0.1:48123/")
        vServeur.Start()
        vAutres.Add(vServeur)
        ' Serves from a pool thread so the UI thread stays free to show dialogs. The loop has no
        ' exit of its own.
        Task.Run(Sub()
                     Do
                         Dim vContexte As Net.HttpListenerContext = vServeur.GetContext()
                         vDemandes.Add(vContexte.Request.Url.AbsolutePath)
                         Dim vOctets() As Byte = Text.Encoding.UTF8.GetBytes(vReponse)
                         vContexte.Response.OutputStream.Write(vOctets, 0, vOctets.Length)
                         vContexte.Response.Close()
                     Loop
                 End Sub)
    End Sub

    <Fact>
    Public Sub Demarrage_AfficheLeBlancAuPremierPlan()
        Dim vMain As fMain = fnMain()

        ' A new fMain shows white in both the RGB and the HTML form.
        Assert.Equal("255;255;255", vMain.Valeur3.Text)
        Assert.Equal("#FFFFFF", vMain.Valeur6.Text)
        Assert.True(vMain.TopMost)
    End Sub

    <Fact>
    Public Sub Programme_DemarreSurFMainEtBtnFermerLeQuitte()
        ' An argument skips the update check; xdotool clicks btnFermer, 8 pixels inside its corner.
        Dim vProgramme As Process = Process.Start("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "CoolPixBar.exe") & """ essai")
        Try
            ' --sync waits for a visible window titled exactly Cool Pix Bar. %1 is its first
            ' match, and the move is relative to that window.
            Dim vClic As Process = Process.Start("xdotool", "search --sync --onlyvisible --name ""^Cool Pix Bar$"" mousemove --window %1 236 12 click 1")
            Assert.True(vClic.WaitForExit(20000))
            Assert.True(vProgramme.WaitForExit(10000))
        Finally
            ' A program that did not quit is killed so it cannot outlive the test.
            If Not vProgramme.HasExited Then vProgramme.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub Capture_PlaceLEcranAuDecalage()
        fnFenetreCouleur(Color.FromArgb(10, 20, 30), New Rectangle(100, 100, 50, 50))

        ' Per these assertions, the capture is the virtual screen with a 50-pixel margin on each
        ' side. Screen point (100,149), the window's bottom-left pixel, lands at (150,199). Its
        ' left neighbour (99,149) lands at (149,199) and must not match.
        Dim vCapture As Bitmap = fnCapturerEcran(50)

        Assert.Equal(SystemInformation.VirtualScreen.Width + 100, vCapture.Width)
        Assert.Equal(Color.FromArgb(10, 20, 30).ToArgb, vCapture.GetPixel(100 + 50, 149 + 50).ToArgb)
        Assert.NotEqual(Color.FromArgb(10, 20, 30).ToArgb, vCapture.GetPixel(99 + 50, 149 + 50).ToArgb)
    End Sub

    <Fact>
    Public Sub Pipette_LitLePixelSousLeCurseurAvecLaLoupe()
        fnFenetreCouleur(Color.FromArgb(100, 150, 200), New Rectangle(100, 100, 50, 50))
        Dim vMain As fMain = fnMain()
        ' (120,130) lies inside the coloured window placed at (100,100) with size 50×50.
        Cursor.Position = New Point(120, 130)

        fnEvenement(vMain.Couleur, "OnMouseDown")
        fnAttendre(300)
        Dim vLoupe As fLoupe = vForms.fLoupe

        Assert.Equal("120;130", vMain.Valeur1.Text)
        Assert.Equal("100;150;200", vMain.Valeur3.Text)
        Assert.True(vLoupe.Visible)
        ' The magnifier is centred on the cursor, and its image pixel (30,30) holds the sampled
        ' colour.
        Assert.Equal(New Point(120, 130), New Point(vLoupe.Left + vLoupe.Width / 2, vLoupe.Top + vLoupe.Height / 2))
        Assert.Equal(Color.FromArgb(100, 150, 200).ToArgb, CType(vLoupe.PictureBox1.Image, Bitmap).GetPixel(30, 30).ToArgb)

        ' Inside the main window nothing is read.
        Cursor.Position = New Point(vMain.Left + 20, vMain.Top + 20)
        fnAttendre(200)
        Assert.Equal("120;130", vMain.Valeur1.Text)

        ' Release stops the sampling timer and disposes the magnifier.
        fnEvenement(vMain.Couleur, "OnMouseUp")
        Assert.False(vMain.TimerAnalyse.Enabled)
        Assert.True(vLoupe.IsDisposed)

        ' The next press releases the previous capture.
        Dim vCapture As Bitmap = vCaptureEcran
        fnEvenement(vMain.Couleur, "OnMouseDown")
        fnEvenement(vMain.Couleur, "OnMouseUp")
        ' Any property read on a disposed Bitmap throws ArgumentException, so this shows the old
        ' capture was freed.
        Assert.Throws(Of ArgumentException)(Function() vCapture.Width)
    End Sub

    <Fact>
    Public Sub Valeur_CopieLaValeurEtReduit()
        Dim vMain As fMain = fnMain()

        ' Clicking a value field copies its text and minimizes the window.
        fnEvenement(vMain.Valeur6, "OnClick")
        fnAttendre(300)

        Assert.Equal("#FFFFFF", Clipboard.GetText())
        Assert.Equal(FormWindowState.Minimized, vMain.WindowState)
    End Sub

    <Fact>
    Public Sub Titre_DeplaceLaFenetreAvecLeCurseur()
        Dim vMain As fMain = fnMain()
        Dim vDepart As Point = vMain.Location
        ' Grab point is (40,10) from the window corner.
        Cursor.Position = vDepart + New Size(40, 10)

        fnEvenement(vMain.Label17, "OnMouseDown")
        ' The cursor moves by (30,20), and TimerDeplacer should move the window by the same amount
        ' while it ticks during the 200 ms wait.
        Cursor.Position = vDepart + New Size(70, 30)
        fnAttendre(200)
        fnEvenement(vMain.Label17, "OnMouseUp")

        Assert.Equal(vDepart + New Size(30, 20), vMain.Location)
        Assert.False(vMain.TimerDeplacer.Enabled)
    End Sub

    <Fact>
    Public Sub BtnReduire_Reduit()
        Dim vMain As fMain = fnMain()

        fnEvenement(vMain.btnReduire, "OnClick")
        fnAttendre(300)

        Assert.Equal(FormWindowState.Minimized, vMain.WindowState)
    End Sub

    <Fact>
    Public Sub BtnMenu_OuvreLeMenuSousLaBarreDeTitre()
        Dim vMain As fMain = fnMain()

        fnEvenement(vMain.btnMenu, "OnClick")
        fnAttendre(100)

        Assert.True(vMain.ContextMenuStrip1.Visible)
        ' The menu opens 25 pixels below the window's top edge.
        Assert.Equal(vMain.Top + 25, vMain.ContextMenuStrip1.Top)
        vMain.ContextMenuStrip1.Close()
    End Sub

    <Fact>
    Public Sub Palette_AfficheLaCouleurChoisie()
        Dim vMain As fMain = fnMain()
        vMain.Couleur.BackColor = Color.FromArgb(1, 2, 3)

        ' Pressing OK on the modal palette form should keep the colour set just above, which then
        ' shows as "1;2;3".
        fnPendantDialogue(Sub(vDialogue) vDialogue.Controls.OfType(Of Button).First(Function(vBouton) vBouton.Text = "OK").PerformClick())
        vMain.PaletteDeCouleursToolStripMenuItem.PerformClick()

        Assert.Equal("1;2;3", vMain.Valeur3.Text)
    End Sub

    <Fact>
    Public Sub Saisie_AfficheNomsRGBDecimalEtHTML()
        Dim vMain As fMain = fnMain()
        Dim vVu As New List(Of String)
        ' Records the RGB, decimal, HTML and four-part fields after each edit.
        Dim vLu = Sub() vVu.Add(vMain.Valeur3.Text & " " & vMain.Valeur4.Text & " " & vMain.Valeur6.Text & " " & vMain.Valeur8.Text)

        fnPendantDialogue(
            Sub(vDialogue)
                Dim vSaisie As fModifier = vDialogue
                vVu.Add(vSaisie.cboNom.Items.Contains("Red") & " " & vSaisie.cboNom.Items.Contains("Transparent"))
                vSaisie.cboNom.Text = "Red" : vLu()
                vSaisie.cboNom.Text = "" : vLu()
                ' The decimal is R + 256·G + 65536·B, so 1;2;3 gives 1 + 512 + 196608 = 197121.
                ' The four-part value is max−R; max−G; max−B; 255−max, so 1;2;3 gives 2;1;0;252.
                vSaisie.nudR.Value = 1 : vSaisie.nudG.Value = 2 : vSaisie.nudB.Value = 3 : vLu()
                vSaisie.txtDec.Text = "16777215" : vLu()
                vSaisie.txtHTML.Text = "#6496C8" : vLu()
                ' An empty name and "#zz" leave the previous values in place. "red" is accepted by
                ' the HTML box as a name.
                vSaisie.txtHTML.Text = "#zz" : vLu()
                vSaisie.txtHTML.Text = "red" : vLu()
                vSaisie.btnFermer.PerformClick()
            End Sub)
        vMain.SaisirCodesDeCouleursToolStripMenuItem.PerformClick()

        Assert.Equal(New String() {
            "True False",
            "255;0;0 255 #FF0000 0;255;255;0",
            "255;0;0 255 #FF0000 0;255;255;0",
            "1;2;3 197121 #010203 2;1;0;252",
            "255;255;255 16777215 #FFFFFF 0;0;0;0",
            "100;150;200 13145700 #6496C8 100;50;0;55",
            "100;150;200 13145700 #6496C8 100;50;0;55",
            "255;0;0 255 #FF0000 0;255;255;0"}, vVu)
    End Sub

    <Fact>
    Public Sub Apropos_AfficheNomEtVersionEtSeRouvre()
        Dim vMain As fMain = fnMain()
        Dim vVu As New List(Of String)

        fnPendantDialogue(Sub(vDialogue)
                              Dim vApropos As Apropos = vDialogue
                              vVu.Add(vApropos.Text & " / " & vApropos.lblNom.Text & " / " & vApropos.lblVersion.Text)
                              vApropos.btnOK.PerformClick()
                          End Sub)
        ' Opened twice to show the box can be reopened after its OK button closes it.
        vMain.AProposDeCeLogicielToolStripMenuItem.PerformClick()
        vMain.AProposDeCeLogicielToolStripMenuItem.PerformClick()

        Assert.Equal(New String() {"A propos de ce logiciel / Cool Pix Bar / Version 1.0.0", "A propos de ce logiciel / Cool Pix Bar / Version 1.0.0"}, vVu)
    End Sub

    <Fact>
    Public Sub LiveUpdate_DemandeLAdresseDuReglageEtProposeSeulementPlusRecent()
        Dim vDemandes As New List(Of String)
        Dim vDialogues As New List(Of String)
        fnPendantDialogue(Sub(vDialogue)
                              vDialogues.Add(vDialogue.Text)
                              vDialogue.Close()
                          End Sub)
        ' The body is the version number, then a line with a link.
        fnServeur("100" & vbCrLf & "http://localhost:48123/", vDemandes)

        Cool_Pix_Bar.My.MySettings.Default("UrlLiveUpdate") = "http://127.0.0.1:48123/essai.txt"
        ' With 99 the served version 100 is newer, so a dialog appears. With 100 none appears.
        fnLiveUpdate(99)
        fnLiveUpdate(100)
        ' Nothing listens on port 48124, so this call records no request and must raise no dialog.
        Cool_Pix_Bar.My.MySettings.Default("UrlLiveUpdate") = "http://127.0.0.1:48124/aucun.txt"
        fnLiveUpdate(100)
        ' Leaves time for a late dialog to be caught before the assertions.
        fnAttendre(300)

        Assert.Equal(New String() {"/essai.txt", "/essai.txt"}, vDemandes)
        Assert.Equal(New String() {"Mise à jour"}, vDialogues)
    End Sub
End Class
