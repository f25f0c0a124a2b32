''' <summary>
''' Passes each edit of the name list, the three R/G/B spinners, the decimal box or the HTML box to
''' the matching fnChoix routine, after loading fills the name list. Per the tests, each accepted
''' value then shows on fMain's Valeur fields.
''' </summary>
Public Class fModifier

    Private Sub fModifier_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fnListeNomsCouleurs(cboNom)
    End Sub

    Private Sub cboNom_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboNom.TextChanged
        fnChoixNom(cboNom.Text)
    End Sub

    ''' <summary>
    ''' One handler serves all three spinners, so each change reports all three current values at
    ''' once.
    ''' </summary>
    Private Sub nudRGB_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudR.ValueChanged, nudG.ValueChanged, nudB.ValueChanged
        fnChoixRGB(nudR.Value, nudG.Value, nudB.Value)
    End Sub

    Private Sub txtDec_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDec.TextChanged
        fnChoixDec(txtDec.Text)
    End Sub

    Private Sub txtHTML_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHTML.TextChanged
        fnChoixHTML(txtHTML.Text)
    End Sub
End Class
