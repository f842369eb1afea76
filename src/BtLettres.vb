''' <summary>
''' A Windows Forms dialog that gathers letter-colouring choices and applies them through
''' ColorierLettres when OK is pressed. Each colour button opens a ColorDialog and keeps the chosen
''' colour in its own BackColor, which is the only place that colour is stored until
''' traiterCasesCochees reads it. Each checkbox handler only turns its caption red when checked and
''' black when not. OK hides the form, calls ColorierLettres.pretraitementLettres, then runs
''' traiterCasesCochees, which copies the three style boxes into PhonemeGras, PhonemeSouligne and
''' PhonemeCoul, runs the vowel and consonant passes, and sends the ticked letters as one "|"-joined
''' list. RAZ and Cancel bypass that path entirely.
''' </summary>
Public Class BtLettres

    Private Sub CouleurLettres_Click(sender As Object, e As EventArgs)
        Dim clrsCouleurSelection As New ColorDialog
        ' If the user closes the dialog with Cancel, the result is not OK and the button keeps its
        ' previous colour.
        If clrsCouleurSelection.ShowDialog() = DialogResult.OK Then
            ' The button's BackColor doubles as storage: traiterCasesCochees later passes
            ' CouleurLettres.BackColor to traiterLettres, so whatever is set here is the letter
            ' colour used on the next OK.
            CouleurLettres.BackColor = clrsCouleurSelection.Color
        End If
    End Sub

    ''' <summary>
    ''' The vowel colour is kept in CouleurVoyelles.BackColor and is only used when the Voyelles box
    ''' is ticked at OK time.
    ''' </summary>
    Private Sub CouleurVoyelles_Click(sender As Object, e As EventArgs) Handles CouleurVoyelles.Click
        Dim clrsCouleurSelection As New ColorDialog
        If clrsCouleurSelection.ShowDialog() = DialogResult.OK Then
            CouleurVoyelles.BackColor = clrsCouleurSelection.Color
        End If
    End Sub

    ''' <summary>
    ''' The consonant colour is kept in CouleurConsonnes.BackColor and is only used when the
    ''' Consonnes box is ticked at OK time.
    ''' </summary>
    Private Sub CouleurConsonnes_Click(sender As Object, e As EventArgs) Handles CouleurConsonnes.Click
        Dim clrsCouleurSelection As New ColorDialog
        If clrsCouleurSelection.ShowDialog() = DialogResult.OK Then
            CouleurConsonnes.BackColor = clrsCouleurSelection.Color
        End If
    End Sub

    ''' <summary>
    ''' This is the handler bound to CouleurLettres.Click through its Handles clause; the chosen
    ''' colour is shared by every ticked letter group, since traiterLettres receives one colour for
    ''' the whole list.
    ''' </summary>
    Private Sub CouleurLettres_Click_1(sender As Object, e As EventArgs) Handles CouleurLettres.Click
        Dim clrsCouleurSelection As New ColorDialog
        If clrsCouleurSelection.ShowDialog() = DialogResult.OK Then
            CouleurLettres.BackColor = clrsCouleurSelection.Color
        End If
    End Sub

    ''' <summary>
    ''' Unticks all 32 boxes: the 26 letters, ET, Voyelles, Consonnes and the three style boxes.
    ''' Each box that actually changes raises its CheckedChanged handler, which turns its caption
    ''' back to black. The colour buttons and any formatting already applied are left as they are.
    ''' </summary>
    Private Sub BtnDeselectionner_Click(sender As Object, e As EventArgs) Handles BtnDeselectionner.Click
        LettreA.Checked = False
        LettreB.Checked = False
        LettreC.Checked = False
        LettreD.Checked = False
        LettreE.Checked = False
        LettreF.Checked = False
        LettreG.Checked = False
        LettreH.Checked = False
        LettreI.Checked = False
        LettreJ.Checked = False
        LettreK.Checked = False
        LettreL.Checked = False
        LettreM.Checked = False
        LettreN.Checked = False
        LettreO.Checked = False
        LettreP.Checked = False
        LettreQ.Checked = False
        LettreR.Checked = False
        LettreS.Checked = False
        LettreT.Checked = False
        LettreU.Checked = False
        LettreV.Checked = False
        LettreW.Checked = False
        LettreX.Checked = False
        LettreY.Checked = False
        LettreZ.Checked = False
        LettreET.Checked = False
        Voyelles.Checked = False
        Consonnes.Checked = False
        gras.Checked = False
        col.Checked = False
        souligne.Checked = False
    End Sub

    ''' <summary>
    ''' Only delegates to ModSyllabe.EffacerFormatage; the checkboxes and colour buttons on this
    ''' form keep their current state.
    ''' </summary>
    Private Sub BtnRAZ_Click(sender As Object, e As EventArgs) Handles BtnRAZ.Click
        ModSyllabe.EffacerFormatage()
    End Sub

    ''' <summary>
    ''' Red marks a ticked box and black an unticked one; every CheckedChanged handler below follows
    ''' this same two-branch pattern for its own control. The handler only changes the caption
    ''' colour and stores nothing, since the choice is read back from Checked when OK is pressed.
    ''' </summary>
    Private Sub LettreA_CheckedChanged(sender As Object, e As EventArgs) Handles LettreA.CheckedChanged
        If LettreA.Checked = True Then
            LettreA.ForeColor = Color.Red
        Else
            LettreA.ForeColor = Color.Black
        End If
    End Sub

    Private Sub LettreB_CheckedChanged(sender As Object, e As EventArgs) Handles LettreB.CheckedChanged
        If LettreB.Checked = True Then
            LettreB.ForeColor = Color.Red
        Else
            LettreB.ForeColor = Color.Black
        End If
    End Sub

    Private Sub LettreC_CheckedChanged(sender As Object, e As EventArgs) Handles LettreC.CheckedChanged
        If LettreC.Checked = True Then
            LettreC.ForeColor = Color.Red
        Else
            LettreC.ForeColor = Color.Black
        End If
    End Sub

    Private Sub LettreD_CheckedChanged(sender As Object, e As EventArgs) Handles LettreD.CheckedChanged
        If LettreD.Checked = True Then
            LettreD.ForeColor = Color.Red
        Else
            LettreD.ForeColor = Color.Black
        End If
    End Sub

    Private Sub LettreE_CheckedChanged(sender As Object, e As EventArgs) Handles LettreE.CheckedChanged
        If LettreE.Checked = True Then
            LettreE.ForeColor = Color.Red
        Else
            LettreE.ForeColor = Color.Black
        End If
    End Sub

    Private Sub LettreF_CheckedChanged(sender As Object, e As EventArgs) Handles LettreF.CheckedChanged
        If LettreF.Checked = True Then
            LettreF.ForeColor = Color.Red
        Else
            LettreF.ForeColor = Color.Black
        End If
    End Sub

    Private Sub LettreG_CheckedChanged(sender As Object, e As EventArgs) Handles LettreG.CheckedChanged
        If LettreG.Checked = True Then
            LettreG.ForeColor = Color.Red
        Else
            LettreG.ForeColor = Color.Black
        End If
    End Sub

    Private Sub LettreH_CheckedChanged(sender As Object, e As EventArgs) Handles LettreH.CheckedChanged
        If LettreH.Checked = True Then
            LettreH.ForeColor = Color.Red
        Else
            LettreH.ForeColor = Color.Black
        End If
    End Sub

    Private Sub LettreI_CheckedChanged(sender As Object, e As EventArgs) Handles LettreI.CheckedChanged
        If LettreI.Checked = True Then
            LettreI.ForeColor = Color.Red
        Else
            LettreI.ForeColor = Color.Black
        End If
    End Sub

    Private Sub LettreJ_CheckedChanged(sender As Object, e As EventArgs) Handles LettreJ.CheckedChanged
        If LettreJ.Checked = True Then
            LettreJ.ForeColor = Color.Red
        Else
            LettreJ.ForeColor = Color.Black
        End If
    End Sub

    Private Sub LettreK_CheckedChanged(sender As Object, e As EventArgs) Handles LettreK.CheckedChanged
        If LettreK.Checked = True Then
            LettreK.ForeColor = Color.Red
        Else
            LettreK.ForeColor = Color.Black
        End If
    End Sub

    Private Sub LettreL_CheckedChanged(sender As Object, e As EventArgs) Handles LettreL.CheckedChanged
        If LettreL.Checked = True Then
            LettreL.ForeColor = Color.Red
        Else
            LettreL.ForeColor = Color.Black
        End If
    End Sub

    Private Sub LettreM_CheckedChanged(sender As Object, e As EventArgs) Handles LettreM.CheckedChanged
        If LettreM.Checked = True Then
            LettreM.ForeColor = Color.Red
        Else
            LettreM.ForeColor = Color.Black
        End If
    End Sub

    Private Sub LettreN_CheckedChanged(sender As Object, e As EventArgs) Handles LettreN.CheckedChanged
        If LettreN.Checked = True Then
            LettreN.ForeColor = Color.Red
        Else
            LettreN.ForeColor = Color.Black
        End If
    End Sub

    Private Sub LettreO_CheckedChanged(sender As Object, e As EventArgs) Handles LettreO.CheckedChanged
        If LettreO.Checked = True Then
            LettreO.ForeColor = Color.Red
        Else
            LettreO.ForeColor = Color.Black
        End If
    End Sub

    Private Sub LettreP_CheckedChanged(sender As Object, e As EventArgs) Handles LettreP.CheckedChanged
        If LettreP.Checked = True Then
            LettreP.ForeColor = Color.Red
        Else
            LettreP.ForeColor = Color.Black
        End If
    End Sub

    Private Sub LettreQ_CheckedChanged(sender As Object, e As EventArgs) Handles LettreQ.CheckedChanged
        If LettreQ.Checked = True Then
            LettreQ.ForeColor = Color.Red
        Else
            LettreQ.ForeColor = Color.Black
        End If
    End Sub

    Private Sub LettreR_CheckedChanged(sender As Object, e As EventArgs) Handles LettreR.CheckedChanged
        If LettreR.Checked = True Then
            LettreR.ForeColor = Color.Red
        Else
            LettreR.ForeColor = Color.Black
        End If
    End Sub

    Private Sub LettreS_CheckedChanged(sender As Object, e As EventArgs) Handles LettreS.CheckedChanged
        If LettreS.Checked = True Then
            LettreS.ForeColor = Color.Red
        Else
            LettreS.ForeColor = Color.Black
        End If
    End Sub

    Private Sub LettreT_CheckedChanged(sender As Object, e As EventArgs) Handles LettreT.CheckedChanged
        If LettreT.Checked = True Then
            LettreT.ForeColor = Color.Red
        Else
            LettreT.ForeColor = Color.Black
        End If
    End Sub

    Private Sub LettreU_CheckedChanged(sender As Object, e As EventArgs) Handles LettreU.CheckedChanged
        If LettreU.Checked = True Then
            LettreU.ForeColor = Color.Red
        Else
            LettreU.ForeColor = Color.Black
        End If
    End Sub

    Private Sub LettreV_CheckedChanged(sender As Object, e As EventArgs) Handles LettreV.CheckedChanged
        If LettreV.Checked = True Then
            LettreV.ForeColor = Color.Red
        Else
            LettreV.ForeColor = Color.Black
        End If
    End Sub

    Private Sub LettreW_CheckedChanged(sender As Object, e As EventArgs) Handles LettreW.CheckedChanged
        If LettreW.Checked = True Then
            LettreW.ForeColor = Color.Red
        Else
            LettreW.ForeColor = Color.Black
        End If
    End Sub

    Private Sub LettreX_CheckedChanged(sender As Object, e As EventArgs) Handles LettreX.CheckedChanged
        If LettreX.Checked = True Then
            LettreX.ForeColor = Color.Red
        Else
            LettreX.ForeColor = Color.Black
        End If
    End Sub

    Private Sub LettreY_CheckedChanged(sender As Object, e As EventArgs) Handles LettreY.CheckedChanged
        If LettreY.Checked = True Then
            LettreY.ForeColor = Color.Red
        Else
            LettreY.ForeColor = Color.Black
        End If
    End Sub

    Private Sub LettreZ_CheckedChanged(sender As Object, e As EventArgs) Handles LettreZ.CheckedChanged
        If LettreZ.Checked = True Then
            LettreZ.ForeColor = Color.Red
        Else
            LettreZ.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' ET is the box for the accented e forms, highlighted the same way as the plain letters.
    ''' </summary>
    Private Sub LettreET_CheckedChanged(sender As Object, e As EventArgs) Handles LettreET.CheckedChanged
        If LettreET.Checked = True Then
            LettreET.ForeColor = Color.Red
        Else
            LettreET.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Ticking Voyelles triggers a separate vowel pass with its own colour, independent of the
    ''' individual letter boxes.
    ''' </summary>
    Private Sub voyelles_CheckedChanged(sender As Object, e As EventArgs) Handles Voyelles.CheckedChanged
        If Voyelles.Checked = True Then
            Voyelles.ForeColor = Color.Red
        Else
            Voyelles.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Ticking Consonnes triggers a separate consonant pass with its own colour, independent of the
    ''' individual letter boxes.
    ''' </summary>
    Private Sub Consonnes_CheckedChanged(sender As Object, e As EventArgs) Handles Consonnes.CheckedChanged
        If Consonnes.Checked = True Then
            Consonnes.ForeColor = Color.Red
        Else
            Consonnes.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' col, gras and souligne do not pick letters; their Checked values are copied into
    ''' PhonemeCoul, PhonemeGras and PhonemeSouligne when OK is pressed.
    ''' </summary>
    Private Sub col_CheckedChanged(sender As Object, e As EventArgs) Handles col.CheckedChanged
        If col.Checked = True Then
            col.ForeColor = Color.Red
        Else
            col.ForeColor = Color.Black
        End If
    End Sub

    Private Sub gras_CheckedChanged(sender As Object, e As EventArgs) Handles gras.CheckedChanged
        If gras.Checked = True Then
            gras.ForeColor = Color.Red
        Else
            gras.ForeColor = Color.Black
        End If
    End Sub

    Private Sub souligne_CheckedChanged(sender As Object, e As EventArgs) Handles souligne.CheckedChanged
        If souligne.Checked = True Then
            souligne.ForeColor = Color.Red
        Else
            souligne.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' The form is hidden, not closed, so its ticks and colours survive to the next time it is
    ''' shown.
    ''' </summary>
    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        Me.Hide()

        ' pretraitementLettres is called before any of the traiter calls made in
        ' traiterCasesCochees, so that order must be kept if the steps are moved.
        Call ColorierLettres.pretraitementLettres()
        traiterCasesCochees()
    End Sub

    ''' <summary>
    ''' Reads the form state in a fixed order: the three style flags first, then the vowel pass,
    ''' then the consonant pass, and finally one call for all ticked letters. Reordering these
    ''' blocks changes the order of the calls into ColorierLettres.
    ''' </summary>
    Sub traiterCasesCochees()
        Dim lettres As String
        Dim nbChecked As Integer

        'On affecte les boutons
        PhonemeGras = gras.Checked
        ' The three flags are assigned before any ColorierLettres call below, so code that reads
        ' them during those calls sees this dialog's current choices.
        PhonemeSouligne = souligne.Checked
        PhonemeCoul = col.Checked

        'On traite les Voyelles et Consonnes
        If Voyelles.Checked = True Then
            ' The vowel and consonant passes are not exclusive: with both boxes ticked, both calls
            ' run, each with its own button colour, and both run before the individual letters are
            ' processed.
            Call ColorierLettres.traiterVoyelle(CouleurVoyelles.BackColor)
        End If

        If Consonnes.Checked = True Then
            Call ColorierLettres.traiterConsonnes(CouleurConsonnes.BackColor)
        End If

        'On traite les colonnes A à ET
        lettres = ""
        ' nbChecked is used as a 0/1 flag, not a count; it only decides whether the next group
        ' needs a leading "|" so the list never starts with a separator.
        nbChecked = 0

        ' A is tested first, so nbChecked is always 0 on entry here and the list starts as
        ' "a|à|â".
        If LettreA.Checked = True Then
            If nbChecked = 0 Then
                ' Some letters bring their accented forms along, so ticking A covers "a", "à" and
                ' "â" together.
                lettres = "a|à|â"
                nbChecked = 1
            Else
                lettres = "|a|à|â"
            End If
        End If
        If LettreB.Checked = True Then
            If nbChecked = 0 Then
                lettres = lettres + "b"
                nbChecked = 1
            Else
                lettres = lettres + "|b"
            End If
        End If
        If LettreC.Checked = True Then
            If nbChecked = 0 Then
                ' C also covers "ç", so one tick colours both forms.
                lettres = lettres & "c|ç"
                nbChecked = 1
            Else
                lettres = lettres & "|c|ç"
            End If
        End If
        If LettreD.Checked = True Then
            If nbChecked = 0 Then
                lettres = lettres & "d"
                nbChecked = 1
            Else
                lettres = lettres & "|d"
            End If
        End If
        If LettreE.Checked = True Then
            If nbChecked = 0 Then
                lettres = lettres & "e"
                nbChecked = 1
            Else
                lettres = lettres & "|e"
            End If
        End If
        If LettreF.Checked = True Then
            If nbChecked = 0 Then
                lettres = lettres & "f"
                nbChecked = 1
            Else
                lettres = lettres & "|f"
            End If
        End If
        If LettreG.Checked = True Then
            If nbChecked = 0 Then
                lettres = lettres & "g"
                nbChecked = 1
            Else
                lettres = lettres & "|g"
            End If
        End If
        If LettreH.Checked = True Then
            If nbChecked = 0 Then
                lettres = lettres & "h"
                nbChecked = 1
            Else
                lettres = lettres & "|h"
            End If
        End If
        If LettreI.Checked = True Then
            If nbChecked = 0 Then
                lettres = lettres & "i|ï"
                nbChecked = 1
            Else
                lettres = lettres & "|i|ï"
            End If
        End If
        If LettreJ.Checked = True Then
            If nbChecked = 0 Then
                lettres = lettres & "j"
                nbChecked = 1
            Else
                lettres = lettres & "|j"
            End If
        End If
        If LettreK.Checked = True Then
            If nbChecked = 0 Then
                lettres = lettres & "k"
                nbChecked = 1
            Else
                lettres = lettres & "|k"
            End If
        End If
        If LettreL.Checked = True Then
            If nbChecked = 0 Then
                lettres = lettres & "l"
                nbChecked = 1
            Else
                lettres = lettres & "|l"
            End If
        End If
        If LettreM.Checked = True Then
            If nbChecked = 0 Then
                lettres = lettres & "m"
                nbChecked = 1
            Else
                lettres = lettres & "|m"
            End If
        End If
        If LettreN.Checked = True Then
            If nbChecked = 0 Then
                lettres = lettres & "n"
                nbChecked = 1
            Else
                lettres = lettres & "|n"
            End If
        End If
        If LettreO.Checked = True Then
            If nbChecked = 0 Then
                ' O also covers "ô".
                lettres = lettres & "o|ô"
                nbChecked = 1
            Else
                lettres = lettres & "|o|ô"
            End If
        End If
        If LettreP.Checked = True Then
            If nbChecked = 0 Then
                lettres = lettres & "p"
                nbChecked = 1
            Else
                lettres = lettres & "|p"
            End If
        End If
        If LettreQ.Checked = True Then
            If nbChecked = 0 Then
                lettres = lettres & "q"
                nbChecked = 1
            Else
                lettres = lettres & "|q"
            End If
        End If
        If LettreR.Checked = True Then
            If nbChecked = 0 Then
                lettres = lettres & "r"
                nbChecked = 1
            Else
                lettres = lettres & "|r"
            End If
        End If
        ' Me. here refers to the same form control as the unqualified names in the other tests.
        If Me.LettreS.Checked = True Then
            If nbChecked = 0 Then
                lettres = lettres & "s"
                nbChecked = 1
            Else
                lettres = lettres & "|s"
            End If
        End If
        If LettreT.Checked = True Then
            If nbChecked = 0 Then
                lettres = lettres & "t"
                nbChecked = 1
            Else
                lettres = lettres & "|t"
            End If
        End If
        If LettreU.Checked = True Then
            If nbChecked = 0 Then
                ' U also covers "ù" and "û".
                lettres = lettres & "u|ù|û"
                nbChecked = 1
            Else
                lettres = lettres & "|u|ù|û"
            End If
        End If
        If LettreV.Checked = True Then
            If nbChecked = 0 Then
                lettres = lettres & "v"
                nbChecked = 1
            Else
                lettres = lettres & "|v"
            End If
        End If
        If LettreW.Checked = True Then
            If nbChecked = 0 Then
                lettres = lettres & "w"
                nbChecked = 1
            Else
                lettres = lettres & "|w"
            End If
        End If
        If LettreX.Checked = True Then
            If nbChecked = 0 Then
                lettres = lettres & "x"
                nbChecked = 1
            Else
                lettres = lettres & "|x"
            End If
        End If
        If LettreY.Checked = True Then
            If nbChecked = 0 Then
                lettres = lettres & "y"
                nbChecked = 1
            Else
                lettres = lettres & "|y"
            End If
        End If
        If LettreZ.Checked = True Then
            If nbChecked = 0 Then
                lettres = lettres & "z"
                nbChecked = 1
            Else
                lettres = lettres & "|z"
            End If
        End If

        'ET
        If LettreET.Checked = True Then
            If nbChecked = 0 Then
                ' When ET is the only ticked letter, the list is exactly "é|è|ê|ë", with no
                ' leading separator.
                lettres = lettres & "é|è|ê|ë"
                nbChecked = 1
            Else
                lettres = lettres & "|é|è|ê|ë"
            End If
        End If
        ' If no letter box is ticked, lettres is still empty and traiterLettres is skipped, so
        ' only the vowel and consonant passes (if any) have run. Otherwise all ticked groups go in
        ' one call with the single CouleurLettres colour.
        If lettres <> "" Then
            Call ColorierLettres.traiterLettres(lettres, CouleurLettres.BackColor)
        End If
    End Sub

    ''' <summary>
    ''' Cancel only hides the form: nothing is applied, and the ticks and colours set in this
    ''' session remain for the next time the form is shown.
    ''' </summary>
    Private Sub Cancel_Click(sender As Object, e As EventArgs) Handles Cancel.Click
        Me.Hide()
    End Sub
End Class
