''' <summary>
''' Implements a screen colour picker: pressing on the Couleur control freezes a screenshot, and
''' while the button stays down a timer samples the pixel under the cursor, passes it to
''' fnMajCouleurs and shows a magnified 60×60 patch in the fLoupe form. Releasing the button stops
''' the timer and disposes the magnifier. Clicking any of the eight Valeur labels copies its text to
''' the clipboard and minimizes the window. Dragging Label17 moves the borderless window through a
''' second timer. The menu offers a colour dialog, a code-entry form and an about box.
''' </summary>
Public Class fMain

    ''' <summary>
    ''' Cursor offset from the form's top-left corner at the moment Label17 was pressed, as X then
    ''' Y.
    ''' </summary>
    Private vPositionFen(1) As Integer
    ''' <summary>
    ''' Last sampled point, stored as the cursor position plus 50 on each axis.
    ''' </summary>
    Private vPositionXY(1) As Integer
    ''' <summary>
    ''' Colour read at the last sampled point.
    ''' </summary>
    Private vCouleur As Color


    Private Sub fMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The live update runs only when the program is started with no command-line arguments.
        If Command() = "" Then fnLiveUpdate(100)

        fnChoixRGB(255, 255, 255)
        Couleur.BackColor = Color.Transparent

        AddHandler Valeur1.Click, AddressOf fnCopierValeur
        AddHandler Valeur2.Click, AddressOf fnCopierValeur
        AddHandler Valeur3.Click, AddressOf fnCopierValeur
        AddHandler Valeur4.Click, AddressOf fnCopierValeur
        AddHandler Valeur5.Click, AddressOf fnCopierValeur
        AddHandler Valeur6.Click, AddressOf fnCopierValeur
        AddHandler Valeur7.Click, AddressOf fnCopierValeur
        AddHandler Valeur8.Click, AddressOf fnCopierValeur
    End Sub

    Private Sub fMain_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.TopMost = True
    End Sub

    ''' <summary>
    ''' A single handler serves all eight Valeur labels. It picks the label by the sender's Name, so
    ''' a renamed label falls through the Select and copies nothing.
    ''' </summary>
    Private Sub fnCopierValeur(ByVal sender As Object, ByVal e As System.EventArgs)

        'Copier la valeur de la couleur dans le presse-papiers
        Select Case sender.Name
            Case "Valeur1"
                Clipboard.SetText(Valeur1.Text)
            Case "Valeur2"
                Clipboard.SetText(Valeur2.Text)
            Case "Valeur3"
                Clipboard.SetText(Valeur3.Text)
            Case "Valeur4"
                Clipboard.SetText(Valeur4.Text)
            Case "Valeur5"
                Clipboard.SetText(Valeur5.Text)
            Case "Valeur6"
                Clipboard.SetText(Valeur6.Text)
            Case "Valeur7"
                Clipboard.SetText(Valeur7.Text)
            Case "Valeur8"
                Clipboard.SetText(Valeur8.Text)
        End Select

        'Réduire la fenêtre
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub TimerAnalyse_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerAnalyse.Tick

        ' Any failing statement, such as a pixel read outside the captured bitmap, is skipped and
        ' the tick carries on with the next line.
        On Error Resume Next

        'Si les xy de la souris n'ont pas changé, on n'analyse rien
        If vPositionXY(0) = Control.MousePosition.X And vPositionXY(1) = Control.MousePosition.Y Then
            Exit Sub
        End If

        'Si la souris pointe dans la fenêtre, on n'analyse rien
        If Control.MousePosition.X > Me.Left And Control.MousePosition.X < Me.Left + Me.Width And Control.MousePosition.Y > Me.Top And Control.MousePosition.Y < Me.Top + Me.Height Then
            Exit Sub
        End If

        vPositionXY(0) = Control.MousePosition.X + 50
        vPositionXY(1) = Control.MousePosition.Y + 50

        ' The capture starts at the virtual screen's corner, which lies left of or above 0;0 when a
        ' monitor stands there.
        vCouleur = vCaptureEcran.GetPixel(vPositionXY(0) - SystemInformation.VirtualScreen.X, vPositionXY(1) - SystemInformation.VirtualScreen.Y)
        fnMajCouleurs(vCouleur, vPositionXY(0), vPositionXY(1))

        'Couleur Loupe
        fLoupe.Left = (Control.MousePosition.X) - (My.Forms.fLoupe.Width / 2)
        fLoupe.Top = Control.MousePosition.Y - (My.Forms.fLoupe.Height / 2)

        ' The old image is kept so it can be disposed only after the new clone is assigned.
        Dim vImage As Image = My.Forms.fLoupe.PictureBox1.Image
        ' The clone is a 60×60 patch of the frozen capture whose centre is the sampled point.
        My.Forms.fLoupe.PictureBox1.Image = vCaptureEcran.Clone(New Rectangle(vPositionXY(0) - SystemInformation.VirtualScreen.X - 30, vPositionXY(1) - SystemInformation.VirtualScreen.Y - 30, 60, 60), Imaging.PixelFormat.DontCare)
        If vImage IsNot Nothing And vImage IsNot My.Forms.fLoupe.PictureBox1.Image Then vImage.Dispose()

        If My.Forms.fLoupe.Visible = False Then My.Forms.fLoupe.Visible = True

    End Sub

    Private Sub Couleur_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Couleur.MouseDown
        Couleur.BackgroundImage = Nothing

        ' The screen is captured once per press, so everything sampled during the drag comes from
        ' this frozen image; the previous press's image is released first.
        If vCaptureEcran IsNot Nothing Then vCaptureEcran.Dispose()
        vCaptureEcran = fnCapturerEcran(50)
        TimerAnalyse.Enabled = True
    End Sub

    Private Sub Couleur_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Couleur.MouseUp
        TimerAnalyse.Enabled = False
        ' Disposing the default instance means the next access to My.Forms.fLoupe creates a fresh
        ' magnifier.
        My.Forms.fLoupe.Dispose()
    End Sub

    Private Sub TimerDeplacer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerDeplacer.Tick
        ' Keeps the grab offset constant. With Left=100 and a press at X=130 the offset is 30, so
        ' when the cursor reaches X=200 the form moves to Left=170.
        If Me.Left <> Control.MousePosition.X - vPositionFen(0) Then
            Me.Left = Control.MousePosition.X - vPositionFen(0)
        End If

        If Me.Top <> Control.MousePosition.Y - vPositionFen(1) Then
            Me.Top = Control.MousePosition.Y - vPositionFen(1)
        End If
    End Sub

    Private Sub Label17_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label17.MouseDown

        vPositionFen(0) = Control.MousePosition.X - Me.Left
        vPositionFen(1) = Control.MousePosition.Y - Me.Top
        TimerDeplacer.Enabled = True

    End Sub

    Private Sub Label17_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label17.MouseUp
        TimerDeplacer.Enabled = False
    End Sub

    Private Sub btnMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenu.Click
        ' Right-aligns the menu 6 pixels inside the form's right edge. A 300-wide form and a
        ' 150-wide menu give X=144.
        ContextMenuStrip1.Show(Me, New Point(Me.Width - 6 - ContextMenuStrip1.Width, 25))
    End Sub

    Private Sub btnReduire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReduire.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub btnFermer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFermer.Click
        ' The form is hidden first, then End terminates the whole process at once.
        Me.Hide()
        End
    End Sub

    Private Sub PaletteDeCouleursToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PaletteDeCouleursToolStripMenuItem.Click

        Dim vDialog As New ColorDialog

        vDialog.FullOpen = True
        ' The dialog opens on the colour currently shown, and fnChoixRGB receives only R, G and B,
        ' so alpha is dropped.
        vDialog.Color = Couleur.BackColor

        If vDialog.ShowDialog = Windows.Forms.DialogResult.OK Then

            With vDialog.Color
                fnChoixRGB(.R, .G, .B)
            End With

            Couleur.BackgroundImage = Nothing
        End If
    End Sub

    Private Sub SaisirCodesDeCouleursToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaisirCodesDeCouleursToolStripMenuItem.Click

        fModifier.ShowDialog()
        ' Disposing the default instance after the modal dialog closes makes the next menu click
        ' open a new form.
        fModifier.Dispose()

    End Sub

    Private Sub AProposDeCeLogicielToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AProposDeCeLogicielToolStripMenuItem.Click
        Apropos.ShowDialog()
        Apropos.Dispose()
    End Sub
End Class
