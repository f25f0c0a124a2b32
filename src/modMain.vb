' Supports a colour picker. It captures the whole virtual screen into a bitmap with a blank border
' and shows one colour in several notations in fMain's fields. It also turns colour names, OLE
' integers and HTML strings into colours and checks a web address for a newer version. Each
' fnChoix entry point reduces its input to R, G and B and passes it through fnChoixRGB to
' fnMajCouleurs.
Option Explicit On
Option Strict Off

Imports System.Reflection

Module modMain
    Public vCaptureEcran As Drawing.Bitmap

    Public Function fnCapturerEcran(Optional ByVal vfnDecalage As Integer = 50) As System.Drawing.Bitmap
        Dim vEcran As System.Drawing.Rectangle = Windows.Forms.SystemInformation.VirtualScreen
        Dim vBmp As System.Drawing.Bitmap = New System.Drawing.Bitmap(vEcran.Width + (vfnDecalage * 2), vEcran.Height + (vfnDecalage * 2))
        Dim vGr As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(vBmp)

        ' The virtual screen's top-left corner lands at vfnDecalage on both axes, leaving that border
        ' round the capture; the bitmap is enlarged by twice the offset to hold it.
        vGr.CopyFromScreen(vEcran.X, vEcran.Y, vfnDecalage, vfnDecalage, vEcran.Size)

        ' Only the Graphics object is released here; the caller owns the returned bitmap and must
        ' dispose it.
        vGr.Dispose()
        Return vBmp
    End Function

    Public Sub fnMajCouleurs(ByVal vfnCouleur As System.Drawing.Color, ByVal vfnX As Integer, ByVal vfnY As Integer)
        With fMain
            ' Subtracting 50 undoes fnCapturerEcran's default border, so a bitmap position is
            ' shown relative to the virtual screen's origin.
            .Valeur1.Text = (vfnX - 50) & ";" & (vfnY - 50)
            .Valeur2.Text = vfnCouleur.A & ";" & vfnCouleur.R & ";" & vfnCouleur.G & ";" & vfnCouleur.B
            .Valeur3.Text = vfnCouleur.R & ";" & vfnCouleur.G & ";" & vfnCouleur.B
            ' Packs the colour in B-G-R order, the layout FromOle reads, so fnChoixDec can parse
            ' this value back; pure red (255,0,0) gives 255.
            .Valeur4.Text = vfnCouleur.B * 65536 + vfnCouleur.G * 256 + vfnCouleur.R
            ' For colours built by FromArgb, Name holds eight hex digits AARRGGBB, so Mid from
            ' position 3 drops the alpha: ffff8000 becomes ff8000.
            .Valeur5.Text = "0x" & LCase(Mid(vfnCouleur.Name, 3))
            .Valeur6.Text = "#" & UCase(Mid(vfnCouleur.Name, 3))
            .Valeur7.Text = UCase(Mid(vfnCouleur.Name, 3))
            .Valeur8.Text = fnRGBtoCMYK(vfnCouleur.R, vfnCouleur.G, vfnCouleur.B)

            .Couleur.BackColor = vfnCouleur
        End With
    End Sub

    Public Sub fnListeNomsCouleurs(ByVal vfnCombobox As System.Windows.Forms.ComboBox)
        Dim vType As Type = GetType(System.Drawing.Color)
        Dim vProperties As PropertyInfo() = vType.GetProperties()

        vfnCombobox.Items.Clear()
        Dim vProperty As PropertyInfo
        For Each vProperty In vProperties
            ' Keeps only the named static colours, whose property type is Color, and leaves
            ' Transparent out.
            If vProperty.PropertyType.Name = "Color" And vProperty.Name <> "Transparent" Then
                vfnCombobox.Items.Add(vProperty.Name)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns C, M, Y and K on a 0–255 scale, not as percentages. The common minimum becomes K:
    ''' (100,150,200) gives c=155, m=105, y=55, then subtracting 55 yields "100;50;0;55".
    ''' </summary>
    Public Function fnRGBtoCMYK(ByVal vRed, ByVal vGreen, ByVal vBlue) As String
        Dim c, m, y, vTMP
        Dim k As Integer
        c = 255 - vRed
        m = 255 - vGreen
        y = 255 - vBlue

        vTMP = IIf(c < m, c, m)
        If y < vTMP Then vTMP = y

        If vTMP > 0 Then
            c = c - vTMP
            m = m - vTMP
            y = y - vTMP
        End If

        k = IIf(c < m, c, m)
        k = IIf(y < k, y, k)
        k = IIf(k + vTMP > 255, 255 - vTMP, k)

        c = c - k
        m = m - k
        y = y - k
        vTMP = vTMP + k

        Return c & ";" & m & ";" & y & ";" & vTMP
    End Function

    Public Sub fnChoixNom(ByVal vfnNom As String)
        On Error GoTo L0

        If vfnNom = "" Then Exit Sub

        Dim vColor As New Color
        vColor = Color.FromName(vfnNom)

        fnChoixRGB(vColor.R, vColor.G, vColor.B)

L0:
        Exit Sub
    End Sub

    Public Sub fnChoixRGB(ByVal vfnR As Integer, ByVal vfnG As Integer, ByVal vfnB As Integer)
        Dim vColor As New Color
        vColor = Color.FromArgb(255, vfnR, vfnG, vfnB)

        ' Passing 50,50 makes the coordinate field read 0;0, because there is no screen position
        ' for a typed colour.
        fnMajCouleurs(vColor, 50, 50)
    End Sub

    Public Sub fnChoixDec(ByVal vfnCouleur As String)
        On Error GoTo L0

        Dim vColor As New Color
        ' With Option Strict Off, the string is converted to an integer; a non-numeric entry
        ' raises an error and the handler leaves the display unchanged.
        vColor = System.Drawing.ColorTranslator.FromOle(vfnCouleur)
        fnChoixRGB(vColor.R, vColor.G, vColor.B)

L0:
        Exit Sub
    End Sub

    Public Sub fnChoixHTML(ByVal vfnCouleur As String)
        On Error GoTo L0

        Dim vColor As New Color
        vColor = System.Drawing.ColorTranslator.FromHtml(vfnCouleur)
        fnChoixRGB(vColor.R, vColor.G, vColor.B)

L0:
        Exit Sub
    End Sub

    ''' <summary>
    ''' The answer's first line is the latest version (100 for 1.0.0), its second line the
    ''' download page.
    ''' </summary>
    Public Sub fnLiveUpdate(ByVal vfnVersion As Integer)
        On Error GoTo L0

        ' Strips carriage returns so that splitting on line feeds works for both CRLF and LF
        ' answers.
        Dim vLignes() As String = Split(Replace(New System.Net.WebClient().DownloadString(My.Settings.UrlLiveUpdate), vbCr, ""), vbLf)

        ' A network failure, a non-numeric first line or a missing second line jumps to L0 and
        ' ends silently.
        If CInt(vLignes(0)) > vfnVersion Then
            If MsgBox("Une nouvelle version est disponible." & vbCrLf & "Voulez-vous ouvrir la page de téléchargement ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Mise à jour") = MsgBoxResult.Yes Then
                Process.Start(vLignes(1))
            End If
        End If

L0:
        Exit Sub
    End Sub

End Module
